' Edits the registration details of the call sign in X_Call_Use and writes them back to two SQL
' Server Compact databases: operator name, gender, residence and transmission province, region,
' postcodes, emails, country prefix and zone. On load the form restores its saved screen position,
' fills the combo lists and reads the current DIR_GEN row into X_Old_S, which Assegna_Dati copies
' onto the controls. KeyPress handlers filter each key as it is typed, and the shared X_Last_chr
' and X_Control_Ema fields let them refuse repeated separators or a second '@'. Saving runs
' Controllo_Modifiche, then Controllo_Errori, then Assegna_Update and Salva_dati, whose SQL
' Crea_sSQL builds from the X_Update_S slots. It ends by rereading X_Old_S, so the next comparison
' starts from the saved values.
Imports System.Data.SqlServerCe

Public Class frm_Anag_Int_Log
    ''' <summary>
    ''' Connection to Db_Gen.db.sdf, used here for the DIR_GEN, PROV_ITA, COUNTRY and NOMI_OPER
    ''' queries. Like X_Con_Ita, whichever method first finds it closed opens it, and it stays open
    ''' until FormClosed.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Connection to Ita_db.sdf, used for POS_FORM, LOG_ITA and ELENCO_LOG.
    ''' </summary>
    Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Stays False until the exit button or F2 sets it, and FormClosing cancels any user close
    ''' while it is False.
    ''' </summary>
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' Position read from POS_FORM by Legge_Pos; if no row is found both stay 0 and the form opens
    ''' at (0, 0).
    ''' </summary>
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    ''' <summary>
    ''' Position written back by Salva_Pos; only LocationChanged sets these, and the move made in
    ''' Legge_Pos also raises it.
    ''' </summary>
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    ''' <summary>
    ''' Key of this form's row in POS_FORM, used by queries 10 and 11.
    ''' </summary>
    Dim X_Form_Num As Integer = 49

    ''' <summary>
    ''' Slot n holds the text built by Crea_sSQL(n); each caller builds the slot just before
    ''' creating the command, so the text reflects the fields at that moment.
    ''' </summary>
    Dim sSQL(20) As String
    Dim X_Cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Private myDataSet As DataSet
    ''' <summary>
    ''' Last character of whichever of txt_Oper, txt_Email_1 or txt_Email_2 changed most recently;
    ''' the KeyPress handlers compare against it to refuse a separator typed twice in a row, even
    ''' just after focus moves between those boxes.
    ''' </summary>
    Dim X_Last_chr As String = ""
    ''' <summary>
    ''' New values by slot index, filled by Assegna_Update and read by queries 2, 5, 17 and 18: 0
    ''' name, 1 gender, 2 and 3 residence and transmission province, 4 and 5 their regions, 7
    ''' country name, 12 and 13 postcodes, 14 and 15 emails.
    ''' </summary>
    Dim X_Update_S(30) As String
    Dim X_Update_N(5) As Integer
    ''' <summary>
    ''' Values of the DIR_GEN row as last read by Carica_Dati; Controllo_Modifiche compares the
    ''' controls against them, and query 18 takes the prefix from slot 9.
    ''' </summary>
    Dim X_Old_S(30) As String
    Dim X_Call_Cerc As String
    ''' <summary>
    ''' Both receive the same province code from whichever province combo changed; query 3 filters
    ''' on X_Reg_Cer, while Legge_Region(2) uses X_Prov_Cer to restore the combo text.
    ''' </summary>
    Dim X_Prov_Cer As String
    Dim X_Reg_Cer As String
    ''' <summary>
    ''' Operator name kept equal to txt_Oper.Text by its TextChanged handler; query 15 looks it up
    ''' and Controllo_Modifiche compares it with X_Old_S(0).
    ''' </summary>
    Dim X_Nome As String = ""

    ''' <summary>
    ''' Set by Controllo_Errori and left True after a failed save, so that the next time txt_Oper or
    ''' txt_Gen loses focus the warning label gets its default text back.
    ''' </summary>
    Dim X_Error As Boolean
    ''' <summary>
    ''' Which check failed: 1 name, 2 gender, 5 first email, 6 second email.
    ''' </summary>
    Dim X_Err_Num As Integer = 0
    ''' <summary>
    ''' True when the email box being edited already holds '@'; recomputed at the start of each
    ''' email KeyPress.
    ''' </summary>
    Dim X_Control_Ema As Boolean
    Private Sub frm_Anag_Int_Log_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The position is saved while the Ita_db connection can still be used, and only then are
        ' both connections closed.
        Salva_Pos()
        X_Con_Ita.Close()
        X_Con_Dbg.Close()
        Me.Dispose()
    End Sub


    Private Sub frm_Anag_Int_Log_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Me.Close() from code also reports UserClosing, so any close not preceded by X_Esci =
        ' True is cancelled, including the title-bar button; closes for other reasons pass.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Anag_Int_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' With Ctrl held, e.Control is True, which as a number is -1, and -1 And Keys.F1
            ' equals Keys.F1, so Ctrl+F1 is caught here before the plain F1 case below.
            Case e.Control And Keys.F1
                Apre_CHM("Introduzione.htm", Me)
            Case Keys.F1
                Apre_CHM("ProprietarioLog.htm", Me)
            Case Keys.F2
                Call btn_Usit_01_Click(sender, e)
            Case Keys.F9
                Call btn_Salv_01_Click(sender, e)
        End Select

    End Sub

    Private Sub frm_Anag_Int_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Assegna_Stringhe()
        Assegna_Img()
        Legge_Pos()
        ' The lists are filled before Carica_Dati so that the texts it assigns can match list
        ' items.
        Carica_Cmb()
        Carica_Cmb_Zone()
        Carica_Dati()

    End Sub

    Private Sub frm_Anag_Int_Log_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Keeps X_Pos_Form_X/Y current so Salva_Pos stores the last place the form was moved to;
        ' the X_Agg_Pos pair is declared outside this class.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y

        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y

        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    Private Sub frm_Anag_Int_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Gradient from yellow at the top to lime at the bottom, drawn only when the shared
        ' X_Color flag is set.
        If X_Color Then
            Dim Color1 As Color = Color.Yellow 'Color sorgente
            Dim Color2 As Color = Color.Lime 'Color finale

            Dim LGBrush As System.Drawing.Drawing2D.LinearGradientBrush = _
              New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color1, Color2)
            e.Graphics.FillRectangle(LGBrush, 0, 0, Me.Width, Me.Height)
            LGBrush.Dispose()
        End If
    End Sub

    Private Sub frm_Anag_Int_Log_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a full repaint so the gradient is stretched to the new height, not only drawn in
        ' the newly exposed strip.
        Me.Invalidate()
    End Sub


    Private Sub btn_Usit_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Usit_01.Click
        ' Setting X_Esci first is what lets FormClosing allow this close.
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub btn_Clear_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear_M.Click
        ' Discards unsaved edits by rereading DIR_GEN and reassigning every control.
        Carica_Dati()
    End Sub

    Private Sub btn_Salv_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Salv_01.Click
        ' Nothing is written unless Controllo_Modifiche finds a difference and Controllo_Errori
        ' passes. On a failed check, the message and focus go to the field that failed, and
        ' X_Error stays set.
        Call Controllo_Modifiche()
        If X_Modif = False Then Exit Sub
        X_Err_Num = 0
        X_Error = False
        Call Controllo_Errori()
        If X_Error Then
            Select Case X_Err_Num
                Case 1
                    lbl_Avv_An.Text = "Nome Operatore Mancante o Troppo Corto"
                    txt_Oper.Focus()
                Case 2
                    lbl_Avv_An.Text = "Genere Operatore Mancante"
                    txt_Gen.Focus()
                Case 3
                Case 4
                Case 5
                    lbl_Avv_An.Text = "Indirizzo Email Errato"
                    txt_Email_1.Focus()
                Case 6
                    lbl_Avv_An.Text = "Indirizzo Email Errato"
                    txt_Email_2.Focus()
            End Select
            Exit Sub
        End If
        ' Starts the timer whose tick restores the default warning through Assegna_Stringhe, so
        ' the success message set below shows only for the timer's interval.
        tim_Ritar.Enabled = True

        ' X_Update_S must be filled before Salva_dati, because Crea_sSQL reads it when building
        ' queries 5, 18 and 2, and Aggiorna_Log reuses the same values for 17 and 18.
        Call Assegna_Update()
        Call Salva_dati()
        ' Refreshes the main form's user label after the DIR_GEN change.
        frm_Main.Legge_First()
        frm_Main.tst_Reg.Text = "User: " & X_first_Call & " " & X_First_Oper
        Call Aggiorna_Log()

        ' Resource keys are a base number plus the language offset X_Lang_V. With offset 0 they
        ' are "String69" and "String71", since Trim removes the leading space Str puts before a
        ' positive number. The two strings are joined by a carriage return.
        lbl_Avv_An.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(69 + X_Lang_V))) & Chr(13) & _
           My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(71 + X_Lang_V)))
        txt_Oper.Focus()
    End Sub

    Private Sub cmb_Pv_Re_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Pv_Re.KeyPress
        Dim W_S As Short
        ' Only letters A to Z get through, upper-cased. Each one first empties the combo, so the
        ' text is always the single letter just typed. Every other key, backspace included,
        ' becomes Chr(0) and is not typed.
        e.KeyChar = UCase(e.KeyChar)
        W_S = Asc(e.KeyChar)
        If W_S > 64 And W_S < 91 Then
            cmb_Pv_Re.Text = ""
        Else
            W_S = 0
            e.KeyChar = Chr(W_S)
        End If
    End Sub
    Private Sub cmb_Pv_Re_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Pv_Re.SelectedIndexChanged
        ' A residence province was picked: Legge_Region(1) fills lbl_Re_Re with its region, and
        ' focus moves on to the transmission province.
        X_Prov_Cer = Trim(cmb_Pv_Re.Text)
        X_Reg_Cer = Trim(cmb_Pv_Re.Text)
        Call Legge_Region(1)
        cmb_PV_Rt.Focus()
    End Sub

    Private Sub cmb_PV_Rt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_PV_Rt.KeyPress
        Dim W_S As Short
        ' Same filter as cmb_Pv_Re: each letter replaces the whole text and everything else is
        ' dropped.
        e.KeyChar = UCase(e.KeyChar)
        W_S = Asc(e.KeyChar)
        If W_S > 64 And W_S < 91 Then
            cmb_PV_Rt.Text = ""
        Else
            W_S = 0
            e.KeyChar = Chr(W_S)
        End If
    End Sub
    Private Sub cmb_PV_Rt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_PV_Rt.SelectedIndexChanged
        ' Legge_Region(2) fills the transmission region and also sets the country prefix and
        ' country labels from that province.
        X_Prov_Cer = Trim(cmb_PV_Rt.Text)
        X_Reg_Cer = Trim(cmb_PV_Rt.Text)
        Call Legge_Region(2)
        txt_Cap_Tx.Focus()
    End Sub

    Private Sub cmb_Zon_I_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Zon_I.KeyPress
        Dim W_S As Short
        ' Every key is turned into Chr(0), so the zone changes only by picking from the list or by
        ' code.
        e.KeyChar = UCase(e.KeyChar)
        W_S = Asc(e.KeyChar)
        W_S = 0
        e.KeyChar = Chr(W_S)
    End Sub
    Private Sub cmb_Zon_I_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Zon_I.SelectedIndexChanged
        cmb_PV_Rt.Focus()
    End Sub

    Private Sub cmb_Country_Ut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Country_Ut.KeyPress
        Dim W_S As Short
        ' As with the zone combo, typing is blocked and only list selection or code changes the
        ' prefix.
        e.KeyChar = UCase(e.KeyChar)
        W_S = Asc(e.KeyChar)
        W_S = 0
        e.KeyChar = Chr(W_S)
    End Sub
    Private Sub cmb_Country_Ut_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Country_Ut.SelectedIndexChanged
        ' The text must be a number for CInt. For the user's own prefix X_Pref_Use, the stored
        ' transmission province, region and postcode from X_Old_S come back after the list reload.
        ' For any other prefix they are cleared and must be chosen again.
        If CInt(cmb_Country_Ut.Text) = X_Pref_Use Then
            Call Legge_Country()
            Call Carica_Cmb_Rtx()
            ' Carica_Cmb_Rtx clears cmb_PV_Rt.Text, which is why the stored province is assigned
            ' only after it.
            cmb_PV_Rt.Text = X_Old_S(3)
            lbl_Re_Tx.Text = X_Old_S(5)
            txt_Cap_Tx.Text = X_Old_S(13)
        Else
            Call Legge_Country()
            Call Carica_Cmb_Rtx()
            lbl_Re_Tx.Text = ""
            txt_Cap_Tx.Text = ""
            cmb_PV_Rt.Focus()
        End If

    End Sub

    Private Sub txt_Oper_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Oper.KeyPress
        Dim W_S As Short
        ' Characters are upper-cased first, so every later check tests capital letters; backspace,
        ' Enter, space, '.' and apostrophe do nothing in an empty box.
        e.KeyChar = UCase(e.KeyChar)
        W_S = Asc(e.KeyChar)
        If W_S = 8 And txt_Oper.TextLength > 0 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        ' Enter leaves KeyChar as it was and only moves focus to the gender box.
        If W_S = 13 And txt_Oper.TextLength > 0 Then
            txt_Gen.Focus()
            Exit Sub
        End If
        ' Space, '.' and apostrophe need some text before them and are dropped when X_Last_chr is
        ' the same character. "DE" then "." gives "DE.", but a second "." is dropped, while a
        ' different separator, as in ". ", is allowed.
        If W_S = 32 And txt_Oper.TextLength > 0 Then
            If X_Last_chr = Chr(W_S) Then
                W_S = 0
            End If
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 46 And txt_Oper.TextLength > 0 Then
            If X_Last_chr = Chr(W_S) Then
                W_S = 0
            End If
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        If W_S = 39 And txt_Oper.TextLength > 0 Then
            If X_Last_chr = Chr(W_S) Then
                W_S = 0
            End If
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        If W_S > 64 And W_S < 91 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        ' Besides A to Z, six character codes above 127 are accepted.
        If W_S = 200 Or W_S = 201 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 192 Or W_S = 204 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 210 Or W_S = 217 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        ' Digits and every other character end here as Chr(0).
        W_S = 0
        e.KeyChar = Chr(W_S)
    End Sub
    Private Sub txt_Oper_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper.LostFocus
        ' After a failed save, the error text stays until the name or gender box loses focus, and
        ' then the default warning replaces it.
        If X_Error Then
            X_Error = False
            Call Assegna_Stringhe()
        End If
    End Sub
    Private Sub txt_Oper_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper.TextChanged
        Dim X_St_1 As String
        Dim X_Pos1 As Integer
        X_St_1 = txt_Oper.Text
        ' X_Last_chr comes from the end of the text, not from the caret, so a separator typed in
        ' the middle is compared with the final character.
        X_Pos1 = txt_Oper.TextLength - 1
        If txt_Oper.TextLength > 0 Then
            X_Last_chr = X_St_1.Substring(X_Pos1, 1)
        End If
        X_Nome = txt_Oper.Text
        ' Each change looks the name up in NOMI_OPER and overwrites txt_Gen with the result, or
        ' with an empty string when no row matches, so typing a name fills or clears the gender.
        Call Legge_Nome()
    End Sub

    Private Sub txt_Gen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Gen.KeyPress
        Dim W_S As Short
        ' Only F or M, codes 70 and 77 after upper-casing, are typed, each replacing the whole
        ' text, so the box holds at most one letter; Enter with text moves focus to the residence
        ' province combo.
        e.KeyChar = UCase(e.KeyChar)
        W_S = Asc(e.KeyChar)
        If W_S = 8 And txt_Gen.TextLength > 0 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 13 And txt_Gen.TextLength > 0 Then
            W_S = 0
            cmb_Pv_Re.Focus()
            Exit Sub
        End If
        If W_S = 70 Or W_S = 77 Then
            txt_Gen.Text = ""
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        W_S = 0
        e.KeyChar = Chr(W_S)
    End Sub
    Private Sub txt_Gen_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Gen.LostFocus
        If X_Error Then
            X_Error = False
            Call Assegna_Stringhe()
        End If
    End Sub
    Private Sub txt_Gen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Gen.TextChanged

    End Sub

    Private Sub txt_Cap_Re_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Cap_Re.KeyPress

        Dim W_S As Short
        ' Postcode filter: Enter moves on only when the box has text, digits and A to Z pass, and
        ' backspace works only when there is something to delete.
        e.KeyChar = UCase(e.KeyChar)
        W_S = Asc(e.KeyChar)
        If W_S = 13 And txt_Cap_Re.TextLength > 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            txt_Cap_Tx.Focus()
            Exit Sub
        End If
        If W_S = 13 And txt_Cap_Re.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 8 And txt_Cap_Re.TextLength > 0 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S > 47 And W_S < 58 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        ' A space cannot start the code. At length exactly 1 it matches no rule and is dropped at
        ' the end, and from length 2 it is allowed, so "1" plus space stays "1" while "12" plus
        ' space gives "12 ".
        If W_S = 32 And txt_Cap_Re.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 32 And txt_Cap_Re.TextLength > 1 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S > 64 And W_S < 91 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        W_S = 0
        e.KeyChar = Chr(W_S)
    End Sub
    Private Sub txt_Cap_Re_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Cap_Re.TextChanged

    End Sub

    Private Sub txt_Cap_Tx_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Cap_Tx.KeyPress
        Dim W_S As Short
        ' Same rules as txt_Cap_Re, except that Enter moves focus to the first email box.
        e.KeyChar = UCase(e.KeyChar)
        W_S = Asc(e.KeyChar)
        If W_S = 13 And txt_Cap_Tx.TextLength > 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            txt_Email_1.Focus()
            Exit Sub
        End If
        If W_S = 13 And txt_Cap_Tx.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 8 And txt_Cap_Tx.TextLength > 0 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S > 47 And W_S < 58 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 32 And txt_Cap_Tx.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 32 And txt_Cap_Tx.TextLength > 1 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S > 64 And W_S < 91 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        W_S = 0
        e.KeyChar = Chr(W_S)
    End Sub
    Private Sub txt_Cap_Tx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Cap_Tx.TextChanged

    End Sub

    Private Sub txt_Email_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Email_1.KeyPress
        Dim W_S As Short
        ' The '@' check uses the text as it was before this key; case is not changed here, so
        ' lower-case letters are kept.
        If InStr(txt_Email_1.Text, "@") Then
            X_Control_Ema = True
        Else
            X_Control_Ema = False
        End If

        W_S = Asc(e.KeyChar)
        ' Enter with text becomes Chr(0) and moves focus to the second email; in an empty box it
        ' is dropped.
        If W_S = 13 And txt_Email_1.TextLength > 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            txt_Email_2.Focus()
            Exit Sub
        End If
        If W_S = 13 And txt_Email_1.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 8 And txt_Email_1.TextLength > 0 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        ' In this box, as in txt_Email_2, '_', '-' and '.' need at least one character before them.
        If W_S = 95 And txt_Email_1.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 95 And txt_Email_1.TextLength > 0 Then
            If X_Last_chr = Chr(W_S) Then
                W_S = 0
            End If
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        If W_S = 45 And txt_Email_1.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 45 And txt_Email_1.TextLength > 0 Then
            If X_Last_chr = Chr(W_S) Then
                W_S = 0
            End If
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 46 And txt_Email_1.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 46 And txt_Email_1.TextLength > 0 Then
            If X_Last_chr = Chr(W_S) Then
                W_S = 0
            End If
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        ' A first '@' is allowed once there is text. With '@' already present, the key falls
        ' through to the letter checks, where 64 matches none, so "a@b" plus "@" stays "a@b".
        If W_S = 64 And txt_Email_1.TextLength > 0 And X_Control_Ema = False Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 64 And txt_Email_1.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        If W_S > 64 And W_S < 91 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S > 96 And W_S < 123 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S > 47 And W_S < 58 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        ' Spaces, backspace in an empty box and every other symbol end here as Chr(0).
        W_S = 0
        e.KeyChar = Chr(W_S)
    End Sub
    Private Sub txt_Email_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Email_1.TextChanged
        Dim X_St_1 As String
        Dim X_Pos1 As Integer
        X_St_1 = txt_Email_1.Text
        X_Pos1 = txt_Email_1.TextLength - 1
        If txt_Email_1.TextLength > 0 Then
            X_Last_chr = X_St_1.Substring(X_Pos1, 1)
        End If
        ' Lets the '@' just typed count at once, though KeyPress recomputes X_Control_Ema from the
        ' whole text on the next key anyway.
        If X_Last_chr = "@" Then
            X_Control_Ema = True
        End If
    End Sub

    Private Sub txt_Email_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Email_2.KeyPress
        Dim W_S As Short
        ' Same filter as txt_Email_1 in a different order, except that here Enter keeps its
        ' KeyChar and moves focus to the country combo.
        If InStr(txt_Email_2.Text, "@") Then
            X_Control_Ema = True
        Else
            X_Control_Ema = False
        End If
        W_S = Asc(e.KeyChar)
        If W_S = 8 And txt_Email_2.TextLength > 0 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 13 And txt_Email_2.TextLength > 0 Then
            cmb_Country_Ut.Focus()
            Exit Sub
        End If
        If W_S = 64 And txt_Email_2.TextLength > 0 And X_Control_Ema = False Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 64 And txt_Email_2.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        If W_S = 46 And txt_Email_2.TextLength > 0 Then
            If X_Last_chr = Chr(W_S) Then
                W_S = 0
            End If
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 46 And txt_Email_2.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 45 And txt_Email_2.TextLength > 0 Then
            If X_Last_chr = Chr(W_S) Then
                W_S = 0
            End If
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 45 And txt_Email_2.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 95 And txt_Email_2.TextLength > 0 Then
            If X_Last_chr = Chr(W_S) Then
                W_S = 0
            End If
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S = 95 And txt_Email_2.TextLength = 0 Then
            W_S = 0
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S > 64 And W_S < 91 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S > 96 And W_S < 123 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If
        If W_S > 47 And W_S < 58 Then
            e.KeyChar = Chr(W_S)
            Exit Sub
        End If

        W_S = 0
        e.KeyChar = Chr(W_S)
    End Sub
    Private Sub txt_Email_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Email_2.TextChanged
        Dim X_St_1 As String
        Dim X_Pos1 As Integer
        X_St_1 = txt_Email_2.Text
        X_Pos1 = txt_Email_2.TextLength - 1
        If txt_Email_2.TextLength > 0 Then
            X_Last_chr = X_St_1.Substring(X_Pos1, 1)
        End If
        If X_Last_chr = "@" Then
            X_Control_Ema = True
        End If

    End Sub

    Private Sub Legge_Pos()
        ' Reads this form's POS_FORM row, and if several match, the last one wins. POS_X and POS_Y
        ' are converted implicitly to Integer. Setting Location raises LocationChanged, which
        ' copies the same point into X_Pos_Form_X/Y.
        Call Crea_sSQL(10)
        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        Dim myReader As SqlCeDataReader = X_Cmd.ExecuteReader()
        Do While myReader.Read()
            X_Form_Pos_X = myReader("POS_X").ToString
            X_Form_Pos_Y = myReader("POS_Y").ToString
        Loop
        myReader.Close()
        Me.Location = New System.Drawing.Point(X_Form_Pos_X, X_Form_Pos_Y)
    End Sub
    Private Sub Salva_Pos()
        ' Writes the last position from LocationChanged into the existing POS_FORM row; an UPDATE
        ' adds no row, so with no row for X_Form_Num nothing is stored.
        Call Crea_sSQL(11)
        X_Cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()
    End Sub

    'Raddoppia gli apici per l'uso sicuro del testo nelle stringhe SQL
    Private Function Sql_Txt(ByVal X_Val As String) As String
        ' For example, L'AQUILA becomes L''AQUILA inside the quotes, which SQL reads back as
        ' L'AQUILA.
        Return Replace(X_Val, "'", "''")
    End Function

    Private Sub Crea_sSQL(ByVal X_Sc As Integer)

        ' Builds the text for slot X_Sc into sSQL(X_Sc) from the current fields and controls, and
        ' a number with no case here leaves its slot unchanged. Text values pass through Sql_Txt,
        ' while numbers are joined as they are.
        Select Case X_Sc
            Case 0

            Case 1
                ' Query 1: the DIR_GEN row of the call sign in use, read by Carica_Dati.
                sSQL(1) = "SELECT * FROM DIR_GEN "
                sSQL(1) = sSQL(1) & "WHERE CALL = '" & Sql_Txt(X_Call_Use) & "' "
            Case 2
                ' Query 2: writes name, transmission province and gender into LOG_ITA for the call
                ' sign and the year X_Anno_Use.
                sSQL(2) = "UPDATE LOG_ITA SET NAME_USER = '" & Sql_Txt(X_Update_S(0)) & "',"
                sSQL(2) = sSQL(2) & "PROV_USER_SIG = '" & Sql_Txt(X_Update_S(3)) & "',"
                sSQL(2) = sSQL(2) & "GEN_USE = '" & Sql_Txt(X_Update_S(1)) & "' "
                sSQL(2) = sSQL(2) & "WHERE CALL_USER = '" & Sql_Txt(X_Call_Use) & "' "
                sSQL(2) = sSQL(2) & "AND ANNO_LOG = " & X_Anno_Use & " "

            Case 3
                ' Query 3: the PROV_ITA rows for one province code, from which Legge_Region takes
                ' the region and prefix.
                sSQL(3) = "SELECT * FROM PROV_ITA WHERE PROV_SIG = '" + Sql_Txt(X_Reg_Cer) + "'"

            Case 5
                ' Query 5: writes the edited fields into the DIR_GEN row; prefix, zone and the
                ' read-only flags shown on the form are not part of it.
                sSQL(5) = "UPDATE DIR_GEN SET "
                sSQL(5) = sSQL(5) & "OPER = '" & Sql_Txt(X_Update_S(0)) & "',"
                sSQL(5) = sSQL(5) & "M_F = '" & Sql_Txt(X_Update_S(1)) & "',"
                sSQL(5) = sSQL(5) & "PROV_RES_SIG = '" & Sql_Txt(X_Update_S(2)) & "',"

                sSQL(5) = sSQL(5) & "PROV_RTX_SIG_IT = '" & Sql_Txt(X_Update_S(3)) & "',"
                sSQL(5) = sSQL(5) & "REG_RES_SIG = '" & Sql_Txt(X_Update_S(4)) & "',"
                sSQL(5) = sSQL(5) & "REG_RTX_SIG_IT = '" & Sql_Txt(X_Update_S(5)) & "',"
                sSQL(5) = sSQL(5) & "CAP_RES = '" & Sql_Txt(X_Update_S(12)) & "',"
                sSQL(5) = sSQL(5) & "CAP_RTX_ITA = '" & Sql_Txt(X_Update_S(13)) & "',"
                sSQL(5) = sSQL(5) & "E_MAIL_1 = '" & Sql_Txt(X_Update_S(14)) & "',"
                sSQL(5) = sSQL(5) & "E_MAIL_2 = '" & Sql_Txt(X_Update_S(15)) & "',"

                sSQL(5) = sSQL(5) & "COUNTRY_RTX_IT = '" & Sql_Txt(X_Update_S(7)) & "' "
                sSQL(5) = sSQL(5) & "WHERE CALL = '" & Sql_Txt(X_Call_Use) & "'"

            Case 6

            Case 7

            Case 8

            Case 9
                ' Query 9: provinces for the prefix in the country combo, which must hold a
                ' number; it refills cmb_PV_Rt after a country change.
                sSQL(9) = "SELECT * FROM PROV_ITA "
                sSQL(9) = sSQL(9) & "WHERE PREFIX = " & CInt(cmb_Country_Ut.Text) & " "
                sSQL(9) = sSQL(9) & "AND PROV_SIG <> 'IE' "
                sSQL(9) = sSQL(9) & "ORDER BY PROV_SIG"
            Case 10
                ' Query 10 reads and query 11 writes the saved position for X_Form_Num.
                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
            Case 12
                ' Query 12: provinces of the user's own prefix, for the residence combo.
                sSQL(12) = "SELECT * FROM PROV_ITA "
                sSQL(12) = sSQL(12) & "WHERE PREFIX = " & X_Pref_Use & " "
                sSQL(12) = sSQL(12) & "AND PROV_SIG <> 'IE' "
                sSQL(12) = sSQL(12) & "ORDER BY PROV_SIG"
            Case 13
                ' Query 13: every province except two codes, for the initial transmission list.
                sSQL(13) = "SELECT * FROM PROV_ITA "
                sSQL(13) = sSQL(13) & "WHERE PROV_SIG <> 'IE' "
                sSQL(13) = sSQL(13) & "AND PROV_SIG <> 'XX' "
                sSQL(13) = sSQL(13) & "ORDER BY PROV_SIG"

            Case 14
                ' Query 14: the COUNTRY row for the selected prefix, read by Legge_Country.
                sSQL(14) = "SELECT * FROM COUNTRY WHERE PREFIX = " & CInt(cmb_Country_Ut.Text)

            Case 15
                ' Query 15: NOMI_OPER rows whose NAME equals the trimmed operator name.
                sSQL(15) = "SELECT * FROM NOMI_OPER "
                sSQL(15) = sSQL(15) & "WHERE NAME = '" & Sql_Txt(Trim(X_Nome)) + "'"

            Case 16
                ' Query 16: non-annulled ELENCO_LOG rows of the call sign for X_Anno_Use;
                ' Aggiorna_Log only checks whether any exist.
                sSQL(16) = "SELECT * FROM ELENCO_LOG WHERE CALL_LOG = '" & Sql_Txt(X_Call_Use) & "' "
                sSQL(16) = sSQL(16) & "AND LOG_ANNUL = 'N' "
                sSQL(16) = sSQL(16) & "AND YEAR_LOG = " & X_Anno_Use

            Case 17
                ' Like query 2, this update changes only the call sign's LOG_ITA rows of the
                ' current year; the caller adds @ANNO_LOG.
                sSQL(17) = "UPDATE LOG_ITA SET "
                sSQL(17) = sSQL(17) & "NAME_USER = '" & Sql_Txt(X_Update_S(0)) & "',"
                sSQL(17) = sSQL(17) & "GEN_USE = '" & Sql_Txt(X_Update_S(1)) & "',"
                sSQL(17) = sSQL(17) & "PROV_USER_SIG = '" & Sql_Txt(X_Update_S(3)) & "'"
                sSQL(17) = sSQL(17) & "WHERE CALL_USER = '" & Sql_Txt(X_Call_Use) & "' "
                sSQL(17) = sSQL(17) & "AND ANNO_LOG = @ANNO_LOG"

            Case 18
                ' Query 18: copies operator, provinces, regions, country and prefix into
                ' ELENCO_LOG for the call sign and year; X_Old_S(9) must hold a number, which
                ' Carica_Dati loads from DIR_GEN.
                sSQL(18) = "UPDATE ELENCO_LOG SET "
                sSQL(18) = sSQL(18) & "OPER_LOG = '" & Sql_Txt(X_Update_S(0)) & "',"
                sSQL(18) = sSQL(18) & "PV_RES_SIG = '" & Sql_Txt(X_Update_S(2)) & "',"
                sSQL(18) = sSQL(18) & "PV_RTX_SIG = '" & Sql_Txt(X_Update_S(3)) & "',"
                sSQL(18) = sSQL(18) & "REG_RES_SIG = '" & Sql_Txt(X_Update_S(4)) & "',"
                sSQL(18) = sSQL(18) & "REG_RTX_SIG = '" & Sql_Txt(X_Update_S(5)) & "',"

                sSQL(18) = sSQL(18) & "COUNTRY_RTX = '" & Sql_Txt(X_Update_S(7)) & "',"
                sSQL(18) = sSQL(18) & "PREFIX_RTX = " & CInt(X_Old_S(9)) & " "
                sSQL(18) = sSQL(18) & "WHERE CALL_LOG = '" & Sql_Txt(X_Call_Use) & "' "
                sSQL(18) = sSQL(18) & "AND YEAR_LOG = " & X_Anno_Use

            Case 19

        End Select

    End Sub

    Private Sub Assegna_Stringhe()

        ' Default title and warning; also used to replace error messages and, through the timer,
        ' the success message.
        Me.Text = "Anagrafica Intestatario Log in Uso"
        lbl_Avv_An.Text = "ATTENZIONE" & Chr(13) & _
               "Gli inserimenti o le modifiche devono essere comunicate al Contest Manager" & Chr(13) & _
               "In MANCANZA potrebbero non essere considerate nella classifica."

    End Sub

    Private Sub Assegna_Img()

        btn_Salv_01.Image = My.Resources.Resources.Save_01
        btn_Clear_M.Image = My.Resources.Resources.del_01
        btn_Usit_01.Image = My.Resources.Resources.Exit_07

    End Sub

    Private Sub Legge_Nome()
        Dim myReader As SqlCeDataReader
        Dim W_Nome As String = ""

        Call Crea_sSQL(15)
        X_Cmd = New SqlCeCommand(sSQL(15), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        myReader = X_Cmd.ExecuteReader()
        ' If several rows match, the CODE_NAME of the last one is used.
        Do While myReader.Read()
            W_Nome = myReader("CODE_NAME").ToString
        Loop
        myReader.Close()
        X_Cmd.Dispose()
        txt_Gen.Text = W_Nome
    End Sub

    Private Sub Legge_Country()
        ' Refreshes country name, zone and the two contest labels from the selected prefix; with
        ' no matching row they keep their previous text.
        Call Crea_sSQL(14)
        X_Cmd = New SqlCeCommand(sSQL(14), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim myReader As SqlCeDataReader = X_Cmd.ExecuteReader()
        Do While myReader.Read()
            lbl_Countr_Rtx_U.Text = myReader("COUNTRY_NAME").ToString
            cmb_Zon_I.Text = myReader("CQ_ZON_DEF").ToString
            lbl_Sig_Con_I.Text = myReader("CONT_AT").ToString
            lbl_Desc_Con_I.Text = myReader("DESC_CON").ToString
        Loop
        myReader.Close()
    End Sub

    Private Sub Legge_Prov_Ita(ByVal X_Sc As Integer)
    End Sub

    Private Sub Legge_Region(ByVal X_Sc As Integer)

        ' Case 1 handles the residence province and case 2 the transmission province, both through
        ' query 3 on X_Reg_Cer; for a code with no row the region label keeps its text.
        Select Case X_Sc
            Case 1
                Call Crea_sSQL(3)
                X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Dbg)
                If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                Dim myReader As SqlCeDataReader = X_Cmd.ExecuteReader()
                Do While myReader.Read()
                    lbl_Re_Re.Text = myReader("REG_SIG").ToString
                Loop
                myReader.Close()
            Case 2
                Call Crea_sSQL(3)
                X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Dbg)
                If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                Dim W_Prov As String = X_Prov_Cer
                Dim W_Reg As String = lbl_Re_Tx.Text
                Dim myReader As SqlCeDataReader = X_Cmd.ExecuteReader()
                Do While myReader.Read()
                    lbl_Re_Tx.Text = myReader("REG_SIG").ToString
                    W_Reg = lbl_Re_Tx.Text
                    ' Setting this text may raise the country combo's handler, which reloads the
                    ' transmission province list.
                    cmb_Country_Ut.Text = myReader("PREFIX").ToString
                Loop
                myReader.Close()
                ' The reload may clear or replace the chosen province and region, so both are set again.
                lbl_Re_Tx.Text = W_Reg
                cmb_PV_Rt.Text = W_Prov

                Call Legge_Country()
        End Select

    End Sub

    Private Sub Carica_Cmb()

        ' Residence provinces come from the user's own prefix, transmission provinces from all of
        ' PROV_ITA, and the country combo from five fixed prefixes; Carica_Cmb_Rtx later narrows
        ' the transmission list to one prefix.
        cmb_Pv_Re.Items.Clear()

        Dim X_St As String = ""

        Call Crea_sSQL(12)
        X_Cmd = New SqlCeCommand(sSQL(12), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim myReader As SqlCeDataReader = X_Cmd.ExecuteReader()
        Do While myReader.Read()
            cmb_Pv_Re.Items.Add(myReader("PROV_SIG").ToString)
        Loop
        myReader.Close()

        cmb_PV_Rt.Items.Clear()
        Call Crea_sSQL(13)
        X_Cmd = New SqlCeCommand(sSQL(13), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim myReader1 As SqlCeDataReader = X_Cmd.ExecuteReader()
        Do While myReader1.Read()
            cmb_PV_Rt.Items.Add(myReader1("PROV_SIG").ToString)
        Loop
        myReader1.Close()

        cmb_Country_Ut.Items.Clear()
        cmb_Country_Ut.Items.Add(1)
        cmb_Country_Ut.Items.Add(15)
        cmb_Country_Ut.Items.Add(36)
        cmb_Country_Ut.Items.Add(138)
        cmb_Country_Ut.Items.Add(165)

    End Sub

    Private Sub Carica_Cmb_Rtx()

        ' Clearing Text as well as Items means the caller must put back any province it wants to
        ' keep.
        cmb_PV_Rt.Items.Clear()
        cmb_PV_Rt.Text = ""

        Call Crea_sSQL(9)
        X_Cmd = New SqlCeCommand(sSQL(9), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim myReader As SqlCeDataReader = X_Cmd.ExecuteReader()
        Do While myReader.Read()
            cmb_PV_Rt.Items.Add(myReader("PROV_SIG").ToString)
        Loop
        myReader.Close()

    End Sub

    Private Sub Carica_Cmb_Zone()

        cmb_Zon_I.Items.Clear()

        ' Two fixed zone values; the zone shown can also come from DIR_GEN or COUNTRY.
        cmb_Zon_I.Items.Add("15")
        cmb_Zon_I.Items.Add("33")

    End Sub
    Private Sub Carica_Dati()
        ' Reads the DIR_GEN row of X_Call_Use into X_Old_S, and with no row the slots keep their
        ' earlier values. Slots 11 and 16 both hold ITA_ESTERO, and slots 25 to 27 are not filled.
        Call Crea_sSQL(1)
        X_Cmd = New SqlCeCommand(sSQL(1), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim myReader As SqlCeDataReader = X_Cmd.ExecuteReader()
        Do While myReader.Read()
            X_Old_S(0) = myReader("OPER").ToString
            X_Old_S(1) = myReader("M_F").ToString
            X_Old_S(2) = myReader("PROV_RES_SIG").ToString
            X_Old_S(3) = myReader("PROV_RTX_SIG_IT").ToString
            X_Old_S(4) = myReader("REG_RES_SIG").ToString
            X_Old_S(5) = myReader("REG_RTX_SIG_IT").ToString
            X_Old_S(6) = myReader("COUNTRY_RES").ToString
            X_Old_S(7) = myReader("COUNTRY_RTX_IT").ToString
            X_Old_S(8) = myReader("CLUB").ToString
            X_Old_S(9) = myReader("PREFIX").ToString
            X_Old_S(10) = myReader("STAZ_ONOR").ToString
            X_Old_S(11) = myReader("ITA_ESTERO").ToString
            X_Old_S(12) = myReader("CAP_RES").ToString
            X_Old_S(13) = myReader("CAP_RTX_ITA").ToString
            X_Old_S(14) = myReader("E_MAIL_1").ToString
            X_Old_S(15) = myReader("E_MAIL_2").ToString
            X_Old_S(16) = myReader("ITA_ESTERO").ToString
            X_Old_S(17) = myReader("UNIT").ToString
            X_Old_S(18) = myReader("ABIL_NAZ").ToString
            X_Old_S(19) = myReader("ABIL_ITA").ToString
            X_Old_S(20) = myReader("ABIL_WD").ToString
            X_Old_S(21) = myReader("ABIL_AWC").ToString
            X_Old_S(22) = myReader("ABIL_SOSPESA").ToString
            X_Old_S(23) = myReader("ANNO_VAL").ToString
            X_Old_S(24) = myReader("AT_NOAT").ToString
            X_Old_S(28) = myReader("AT_CONT").ToString
            X_Old_S(29) = myReader("CONT_DESC").ToString
            X_Old_S(30) = myReader("CQ_ZONE").ToString
            lbl_Pref.Text = myReader("PREFIX").ToString
        Loop
        myReader.Close()

        ' Assegna_Dati must follow, so that the controls and X_Old_S agree and Controllo_Modifiche
        ' reports no change until the user edits something.
        Call Assegna_Dati()
        txt_Oper.Focus()

    End Sub

    Private Sub Assegna_Dati()
        ' txt_Gen is set after txt_Oper, so the stored gender replaces whatever Legge_Nome found
        ' when the name was assigned.
        lbl_Call_M1.Text = X_Call_Use
        txt_Oper.Text = X_Old_S(0)
        txt_Gen.Text = X_Old_S(1)
        cmb_Pv_Re.Text = X_Old_S(2)
        cmb_PV_Rt.Text = X_Old_S(3)
        lbl_Re_Re.Text = X_Old_S(4)
        lbl_Re_Tx.Text = X_Old_S(5)
        txt_Cap_Re.Text = X_Old_S(12)
        txt_Cap_Tx.Text = X_Old_S(13)
        txt_Email_1.Text = X_Old_S(14)
        txt_Email_2.Text = X_Old_S(15)
        lbl_It_Est.Text = X_Old_S(16)
        lbl_Onor.Text = X_Old_S(10)
        lbl_Countr_Re.Text = X_Old_S(6)
        lbl_Countr_Rtx_U.Text = X_Old_S(7)
        lbl_Naz_M.Text = X_Old_S(18)
        lbl_Ita_M.Text = X_Old_S(19)
        lbl_Wd_M.Text = X_Old_S(20)
        lbl_Aw_M.Text = X_Old_S(21)
        lbl_As_M.Text = X_Old_S(22)
        lbl_Year.Text = X_Old_S(23)
        lbl_AT.Text = X_Old_S(24)

        lbl_Sig_Con_I.Text = X_Old_S(28)
        lbl_Desc_Con_I.Text = X_Old_S(29)
        cmb_Zon_I.Text = X_Old_S(30)
        ' Set last. If this raises the country handler, then for the user's own prefix it restores
        ' slots 3, 5 and 13 after reloading the transmission list.
        cmb_Country_Ut.Text = X_Old_S(9)

    End Sub

    Private Sub Controllo_Modifiche()
        ' Sets the shared X_Modif. Fields are compared in order, and the first difference exits
        ' with True; only when every one matches does it end False. The comparison is exact, so a
        ' trailing space counts as a change.
        If X_Nome = X_Old_S(0) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If txt_Gen.Text = X_Old_S(1) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If txt_Cap_Re.Text = X_Old_S(12) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If

        If txt_Cap_Tx.Text = X_Old_S(13) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If

        If txt_Email_1.Text = X_Old_S(14) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If txt_Email_2.Text = X_Old_S(15) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        'ComboBox 
        If cmb_Pv_Re.Text = X_Old_S(2) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If cmb_PV_Rt.Text = X_Old_S(3) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If


        ' The country is compared with X_Pref_Use, not with the stored X_Old_S(9), and the combo
        ' text must be a number.
        If CInt(cmb_Country_Ut.Text) = X_Pref_Use Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If cmb_Zon_I.Text = X_Old_S(30) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        
    End Sub

    Private Sub Controllo_Errori()

        ' Checks run in order and stop at the first failure: a name under 3 characters, an empty
        ' gender, then each non-empty email must contain '@', while an empty email passes.
        If txt_Oper.TextLength < 3 Then
            X_Err_Num = 1
            X_Error = True
            Exit Sub
        End If

        If txt_Gen.TextLength < 1 Then
            X_Err_Num = 2
            X_Error = True
            Exit Sub
        End If


        If txt_Email_1.Text <> "" Then
            If InStr(txt_Email_1.Text, "@") = 0 Then
                X_Err_Num = 5
                X_Error = True
                Exit Sub
            End If
        End If

        If txt_Email_2.Text <> "" Then
            If InStr(txt_Email_2.Text, "@") = 0 Then
                X_Err_Num = 6
                X_Error = True
                Exit Sub
            Else
            End If
        Else
        End If

    End Sub

    Private Sub Aggiorna_Log()
        Dim myReader As SqlCeDataReader
        Dim X_Flg As Boolean = False

        ' Only when query 16 finds at least one current-year log for the call sign are LOG_ITA and
        ' ELENCO_LOG updated again, through queries 17 and 18 built from the same X_Update_S
        ' values as Salva_dati.
        Call Crea_sSQL(16)

        X_Cmd = New SqlCeCommand(sSQL(16), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        myReader = X_Cmd.ExecuteReader()
        Do While myReader.Read()
            X_Flg = True
        Loop
        myReader.Close()
        If X_Flg Then
           
            Call Crea_sSQL(17)

            X_Cmd = New SqlCeCommand(sSQL(17), X_Con_Ita)
            ' Supplies the @ANNO_LOG placeholder that query 17 leaves in its text.
            X_Cmd.Parameters.AddWithValue("@ANNO_LOG", X_Anno_Use)
            If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
            X_Cmd.ExecuteNonQuery()

            Call Crea_sSQL(18)
            X_Cmd = New SqlCeCommand(sSQL(18), X_Con_Ita)
            If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
            X_Cmd.ExecuteNonQuery()
        Else : Exit Sub
        End If
    End Sub

    Private Sub Assegna_Update()

        ' Trimmed copies of the controls; the labels filled by Legge_Region and Legge_Country
        ' supply the regions and the country name.
        X_Update_S(0) = Trim(txt_Oper.Text)
        X_Update_S(1) = Trim(txt_Gen.Text)
        X_Update_S(2) = Trim(cmb_Pv_Re.Text)
        X_Update_S(3) = Trim(cmb_PV_Rt.Text)
        X_Update_S(4) = Trim(lbl_Re_Re.Text)
        X_Update_S(5) = Trim(lbl_Re_Tx.Text)
        X_Update_S(12) = Trim(txt_Cap_Re.Text)
        X_Update_S(13) = Trim(txt_Cap_Tx.Text)
        X_Update_S(14) = Trim(txt_Email_1.Text)
        X_Update_S(15) = Trim(txt_Email_2.Text)
        X_Update_S(7) = Trim(lbl_Countr_Rtx_U.Text)

    End Sub

    Private Sub Salva_dati()
        ' Order: DIR_GEN in Db_Gen first, then ELENCO_LOG and LOG_ITA in Ita_db, then Carica_Dati
        ' rereads DIR_GEN so X_Old_S matches what was saved. Query 18 here still uses X_Old_S(9)
        ' from the previous load, which query 5 does not change.
        Call Crea_sSQL(5)
        X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()

        Call Crea_sSQL(18)
        X_Cmd = New SqlCeCommand(sSQL(18), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()

        Call Crea_sSQL(2)
        X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()

        Call Carica_Dati()

    End Sub

    Private Sub tim_Ritar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Ritar.Tick
        ' Disabled first so the label reset runs once per save.
        tim_Ritar.Enabled = False
        Assegna_Stringhe()
    End Sub
End Class
