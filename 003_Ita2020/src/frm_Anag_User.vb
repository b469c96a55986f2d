' Edits the registered user's personal record: operator name, gender, residence and transmission
' provinces with their regions and postal codes, two email addresses, the country prefix and the
' zone. On load the form restores its saved position and fills the combo lists. It then reads the
' DIR_GEN row for X_first_Call into X_Old_S and copies it to the controls. Save compares the
' controls with X_Old_S, validates them, copies trimmed values into X_Update_S, writes DIR_GEN and
' REG_USER and reloads; when a current-year log exists it also updates LOG_ITA and ELENCO_LOG.
' Every query is built by Crea_sSQL into shared fields and turned into a command at once by
' Crea_Cmd.
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.SqlServerCe
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class frm_Anag_User

    ''' <summary>
    ''' Holds DIR_GEN, PROV_ITA, COUNTRY and NOMI_OPER. Each reader opens it on demand if it is
    ''' closed, and it stays open until FormClosed.
    ''' </summary>
    Dim X_Con_Dbg As New SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Holds POS_FORM, REG_USER, ELENCO_LOG and LOG_ITA. Like X_Con_Dbg, it is opened on demand and
    ''' closed in FormClosed.
    ''' </summary>
    Dim X_Con_Ita As New SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' FormClosing cancels every close by the user while this is False. Only the Exit button or F2 sets it, so
    ''' the title-bar close does nothing.
    ''' </summary>
    Dim X_Esci As Boolean = False

    ''' <summary>
    ''' Position read from POS_FORM in Legge_Pos; LocationChanged keeps it in step with
    ''' X_Pos_Form_X/Y.
    ''' </summary>
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    ''' <summary>
    ''' Position written back by Salva_Pos through the sSQL(11) UPDATE.
    ''' </summary>
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    ''' <summary>
    ''' Key of this form's row in POS_FORM.
    ''' </summary>
    Dim X_Form_Num As Integer = 46
    ''' <summary>
    ''' Indexed by the case number passed to Crea_sSQL, so sSQL(5) holds the text built by
    ''' Crea_sSQL(5).
    ''' </summary>
    Dim sSQL(20) As String
    Dim X_Cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    ''' <summary>
    ''' Last character of whichever of txt_Oper_U, txt_Ema1_Us or txt_Ema2_Us changed most recently;
    ''' the KeyPress handlers use it to refuse a repeated separator.
    ''' </summary>
    Dim X_Last_chr As String = ""
    ''' <summary>
    ''' New values to save, in the same slots as X_Old_S: 0 name, 1 gender, 2 and 3 provinces, 4 and
    ''' 5 regions, 7 country name, 12 and 13 postal codes, 14 and 15 emails.
    ''' </summary>
    Dim X_Update_S(30) As String
    Dim X_Update_N(5) As Integer
    ''' <summary>
    ''' Values loaded from DIR_GEN by Carica_Dati; slot 9 is the stored PREFIX and slot 30 is the
    ''' zone. Controllo_Modifiche compares the controls against these.
    ''' </summary>
    Dim X_Old_S(30) As String
    Dim X_Call_Cerc As String
    Dim X_Prov_Cer As String
    Dim X_Reg_Cer As String
    ''' <summary>
    ''' Untrimmed mirror of txt_Oper_U.Text, set on every change; it feeds the NOMI_OPER lookup and
    ''' the change check.
    ''' </summary>
    Dim X_Nome As String = ""
    ''' <summary>
    ''' Set by Controllo_Errori, with X_Err_Num naming the first failed check. A LostFocus on a
    ''' checked field clears it and restores the warning text.
    ''' </summary>
    Dim X_Error As Boolean
    Dim X_Err_Num As Integer = 0
    ''' <summary>
    ''' True once the email field being typed in already holds '@', so a second '@' is refused.
    ''' </summary>
    Dim X_Control_Ema As Boolean
    ''' <summary>
    ''' Maps parameter names to values. Each Crea_sSQL call clears and refills it, and Crea_Cmd
    ''' reads it.
    ''' </summary>
    Dim X_Par As New Dictionary(Of String, String)

    ''' <summary>
    ''' Saves the position before the connections close, since Salva_Pos uses X_Con_Ita and reopens
    ''' it if needed.
    ''' </summary>
    Private Sub frm_Anag_User_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        X_Con_Ita.Close()
        X_Con_Dbg.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only user closes are cancelled; closes for other reasons, such as the application ending,
    ''' still go through.
    ''' </summary>
    Private Sub frm_Anag_User_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not X_Esci AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' F1 opens the help page for this form, F2 runs Exit and F9 runs Save, as if the buttons were
    ''' pressed.
    ''' </summary>
    Private Sub frm_Anag_User_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case e.Control And Keys.F1
                Apre_CHM("Introduzione.htm", Me)
            Case Keys.F1
                Apre_CHM("UtenteRegistrato.htm", Me)
            Case Keys.F2
                btn_Usit_03_Click(sender, e)
            Case Keys.F9
                btn_Salv_03_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' The combo lists are filled before Carica_Dati so the loaded texts match list items.
    ''' Legge_Pos moves the form, which raises LocationChanged and records that position for the
    ''' next save.
    ''' </summary>
    Private Sub frm_Anag_User_Load(sender As Object, e As EventArgs) Handles Me.Load
        Assegna_Stringhe()
        Assegna_Img()
        Legge_Pos()
        Carica_Cmb()
        Carica_Cmb_Zone()
        Carica_Dati()
    End Sub

    ''' <summary>
    ''' Copies the new location into both position pairs and into X_Agg_Pos_X/Y, so Salva_Pos stores
    ''' wherever the form was last moved.
    ''' </summary>
    Private Sub frm_Anag_User_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    ''' <summary>
    ''' When X_Color is True, the whole client area is painted with a vertical gradient from lime at
    ''' the top to yellow at the bottom edge.
    ''' </summary>
    Private Sub frm_Anag_User_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        If X_Color = True Then
            Dim nColor1 As Color = Color.Lime
            Dim nColor2 As Color = Color.Yellow

            Dim blend As New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), nColor1, nColor2)

            e.Graphics.FillRectangle(blend, 0, 0, Me.Width, Me.Height)
            blend.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Forces a full repaint so the gradient is stretched to the new height rather than drawn only
    ''' in the newly exposed strip.
    ''' </summary>
    Private Sub frm_Anag_User_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Setting X_Esci first lets FormClosing accept the close.
    ''' </summary>
    Private Sub btn_Usit_03_Click(sender As Object, e As EventArgs) Handles btn_Usit_03.Click
        X_Esci = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Discards edits by reloading the stored record and copying it back to the controls.
    ''' </summary>
    Private Sub btn_Clear_U_Click(sender As Object, e As EventArgs) Handles btn_Clear_U.Click
        Carica_Dati()
    End Sub

    ''' <summary>
    ''' Nothing is checked or written when no field differs from X_Old_S. Controllo_Errori never
    ''' sets codes 3 or 4, so those cases show no message.
    ''' </summary>
    Private Sub btn_Salv_03_Click(sender As Object, e As EventArgs) Handles btn_Salv_03.Click
        Call Controllo_Modifiche()
        If X_Modif = False Then
            Exit Sub
        End If
        X_Err_Num = 0
        X_Error = False
        Call Controllo_Errori()
        If X_Error Then
            Select Case X_Err_Num
                Case 1
                    lbl_Avv_Mu.Text = "Nome Operatore Mancante o Troppo Corto"
                    txt_Oper_U.Focus()
                Case 2
                    lbl_Avv_Mu.Text = "Genere Operatore Mancante"
                    txt_Gen_U.Focus()
                Case 3
                Case 4
                Case 5
                    lbl_Avv_Mu.Text = "Indirizzo Email Errato"
                    txt_Ema1_Us.Focus()
                Case 6
                    lbl_Avv_Mu.Text = "Indirizzo Email Errato"
                    txt_Ema2_Us.Focus()
            End Select
        Else
            ' Starts the one-shot timer that later replaces the success message with the standing
            ' warning.
            tim_Ritar.Enabled = True
            ' Assegna_Update must come first: Salva_dati and Aggiorna_Log both read X_Update_S,
            ' and Salva_dati reloads X_Old_S.
            Call Assegna_Update()
            Call Salva_dati()
            frm_Main.Legge_First()
            frm_Main.tst_Reg.Text = "User: " & X_first_Call & " " & X_First_Oper
            Call Aggiorna_Log()
            ' Message strings are picked by language offset. With X_Lang_V = 0, Str(69) gives "
            ' 69", Trim makes "69", and the lookups are String69 and String71.
            lbl_Avv_Mu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(69 + X_Lang_V))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(71 + X_Lang_V)))
            txt_Oper_U.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only letters A to Z (codes 65 to 90 after upper-casing) get through. Each one first clears
    ''' the text, so the combo holds the single typed letter. Any other key, Backspace included,
    ''' becomes Chr(0) and is dropped.
    ''' </summary>
    Private Sub cmb_Pvre_U_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Pvre_U.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim i As Short = Asc(e.KeyChar)
        If i > 64 And i < 91 Then
            cmb_Pvre_U.Text = ""
        Else
            i = 0
            e.KeyChar = Chr(i)
        End If
    End Sub
    ''' <summary>
    ''' The province sign goes into both search fields, and query 3 reads X_Reg_Cer. Legge_Region(1)
    ''' then shows the residence region.
    ''' </summary>
    Private Sub cmb_Pvre_U_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Pvre_U.SelectedIndexChanged
        X_Prov_Cer = Trim(cmb_Pvre_U.Text)
        X_Reg_Cer = Trim(cmb_Pvre_U.Text)
        Call Legge_Region(1)
        cmb_Pvrt_U.Focus()
    End Sub

    ''' <summary>
    ''' Same letter-only filter as the residence province combo.
    ''' </summary>
    Private Sub cmb_Pvrt_U_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Pvrt_U.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim i As Short = Asc(e.KeyChar)
        If i > 64 And i < 91 Then
            cmb_Pvrt_U.Text = ""
        Else
            i = 0
            e.KeyChar = Chr(i)
        End If
    End Sub
    ''' <summary>
    ''' Legge_Region(2) shows the region and also sets cmb_Country_F to the province's prefix, which
    ''' can re-run the country handler.
    ''' </summary>
    Private Sub cmb_Pvrt_U_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Pvrt_U.SelectedIndexChanged
        X_Prov_Cer = Trim(cmb_Pvrt_U.Text)
        X_Reg_Cer = Trim(cmb_Pvrt_U.Text)
        Call Legge_Region(2)
        txt_Cap_Rt_Us.Focus()
    End Sub

    ''' <summary>
    ''' Every typed key is dropped, so the prefix can only be chosen from the list.
    ''' </summary>
    Private Sub cmb_Country_F_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Country_F.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim i As Short = Asc(e.KeyChar)
        i = 0
        e.KeyChar = Chr(i)
    End Sub
    ''' <summary>
    ''' CInt of the text is compared with the stored PREFIX string. For the stored prefix, the
    ''' province list is rebuilt and the stored province, region and postal code are put back.
    ''' Otherwise region and postal code are blanked for a new choice.
    ''' </summary>
    Private Sub cmb_Country_F_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Country_F.SelectedIndexChanged
        If CInt(cmb_Country_F.Text) = X_Old_S(9) Then
            Call Legge_Country()
            Call Carica_Cmb_Rtx()
            cmb_Pvrt_U.Text = X_Old_S(3)
            lbl_Reg_Rt_Us.Text = X_Old_S(5)
            txt_Cap_Rt_Us.Text = X_Old_S(13)
        Else
            Call Legge_Country()
            Call Carica_Cmb_Rtx()
            lbl_Reg_Rt_Us.Text = ""
            txt_Cap_Rt_Us.Text = ""
            cmb_Pvrt_U.Focus()
        End If

    End Sub


    ''' <summary>
    ''' All typing is dropped; the zone comes only from the list or from Legge_Country.
    ''' </summary>
    Private Sub cmb_Zon_U_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Zon_U.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim i As Short = Asc(e.KeyChar)
        i = 0
        e.KeyChar = Chr(i)
    End Sub
    Private Sub cmb_Zon_U_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Zon_U.SelectedIndexChanged
        cmb_Pvrt_U.Focus()
    End Sub

    ''' <summary>
    ''' Upper-cases the key. Backspace, space, period and apostrophe are accepted only when the box
    ''' is not empty, and the three separators only when they differ from X_Last_chr. For example,
    ''' typing "DE" and then two spaces yields "DE " because the second space is dropped.
    ''' </summary>
    Private Sub txt_Oper_U_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Oper_U.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim i As Short = Asc(e.KeyChar)
        If i = 8 And txt_Oper_U.TextLength > 0 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        ' Enter on a non-empty name moves to the gender box.
        If i = 13 And txt_Oper_U.TextLength > 0 Then
            txt_Gen_U.Focus()
            Exit Sub
        End If
        If i = 32 And txt_Oper_U.TextLength > 0 Then
            If X_Last_chr = Chr(i) Then
                i = 0
            End If
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 46 And txt_Oper_U.TextLength > 0 Then
            If X_Last_chr = Chr(i) Then
                i = 0
            End If
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 39 And txt_Oper_U.TextLength > 0 Then
            If X_Last_chr = Chr(i) Then
                i = 0
            End If
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        ' Letters A to Z pass. After these, only the six listed codes above 127 are accepted, and
        ' everything else becomes Chr(0).
        If i > 64 And i < 91 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 200 Or i = 201 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 192 Or i = 204 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 210 Or i = 217 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        i = 0
        e.KeyChar = Chr(i)
    End Sub
    ''' <summary>
    ''' After a failed save, leaving the field clears X_Error and restores the standing warning
    ''' text.
    ''' </summary>
    Private Sub txt_Oper_U_LostFocus(sender As Object, e As EventArgs) Handles txt_Oper_U.LostFocus
        If X_Error Then
            X_Error = False
            Call Assegna_Stringhe()
        End If
    End Sub
    ''' <summary>
    ''' X_Last_chr takes the final character of the text, not the one before the caret. Legge_Nome
    ''' then rewrites txt_Gen_U from NOMI_OPER on every change.
    ''' </summary>
    Private Sub txt_Oper_U_TextChanged(sender As Object, e As EventArgs) Handles txt_Oper_U.TextChanged
        Dim X_Stringa As String = txt_Oper_U.Text
        Dim X_Pos_Car As Integer = txt_Oper_U.TextLength - 1
        If txt_Oper_U.TextLength > 0 Then
            X_Last_chr = X_Stringa.Substring(X_Pos_Car, 1)
        End If
        X_Nome = txt_Oper_U.Text
        Call Legge_Nome()
    End Sub

    ''' <summary>
    ''' Only F or M (codes 70 and 77) are accepted, and each replaces the existing text, so the box
    ''' holds one letter. Enter with text moves on to the residence province.
    ''' </summary>
    Private Sub txt_Gen_U_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Gen_U.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim i As Short = Asc(e.KeyChar)
        If i = 8 And txt_Gen_U.TextLength > 0 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 13 And txt_Gen_U.TextLength > 0 Then
            i = 0
            cmb_Pvre_U.Focus()
            Exit Sub
        End If
        If i = 70 Or i = 77 Then
            txt_Gen_U.Text = ""
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        i = 0
        e.KeyChar = Chr(i)
    End Sub
    Private Sub txt_Gen_U_LostFocus(sender As Object, e As EventArgs) Handles txt_Gen_U.LostFocus
        If X_Error Then
            X_Error = False
            Call Assegna_Stringhe()
        End If
    End Sub
    Private Sub txt_Gen_U_TextChanged(sender As Object, e As EventArgs) Handles txt_Gen_U.TextChanged

    End Sub

    ''' <summary>
    ''' Postal code filter: Enter moves to the transmission code, and Backspace works, only when the
    ''' box is not empty. Letters A to Z are accepted anywhere. A space is accepted only once at
    ''' least two characters are present; with zero or one character it is dropped.
    ''' </summary>
    Private Sub txt_Cap_Re_Us_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Cap_Re_Us.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim i As Short = Asc(e.KeyChar)
        If i = 13 And txt_Cap_Re_Us.TextLength > 0 Then
            i = 0
            e.KeyChar = Chr(i)
            txt_Cap_Rt_Us.Focus()
            Exit Sub
        End If
        If i = 13 And txt_Cap_Re_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 8 And txt_Cap_Re_Us.TextLength > 0 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        ' Digits 0 to 9 (codes 48 to 57) are accepted in any position.
        If i > 47 And i < 58 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 32 And txt_Cap_Re_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 32 And txt_Cap_Re_Us.TextLength > 1 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i > 64 And i < 91 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        i = 0
        e.KeyChar = Chr(i)
    End Sub

    Private Sub txt_Cap_Re_Us_TextChanged(sender As Object, e As EventArgs) Handles txt_Cap_Re_Us.TextChanged

    End Sub

    ''' <summary>
    ''' Same filter as txt_Cap_Re_Us; Enter with text moves to the first email.
    ''' </summary>
    Private Sub txt_Cap_Rt_Us_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Cap_Rt_Us.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim i As Short = Asc(e.KeyChar)
        If i = 13 And txt_Cap_Rt_Us.TextLength > 0 Then
            i = 0
            e.KeyChar = Chr(i)
            txt_Ema1_Us.Focus()
            Exit Sub
        End If
        If i = 13 And txt_Cap_Rt_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 8 And txt_Cap_Rt_Us.TextLength > 0 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i > 47 And i < 58 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 32 And txt_Cap_Rt_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 32 And txt_Cap_Rt_Us.TextLength > 1 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i > 64 And i < 91 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        i = 0
        e.KeyChar = Chr(i)
    End Sub

    Private Sub txt_Cap_Rt_Us_TextChanged(sender As Object, e As EventArgs) Handles txt_Cap_Rt_Us.TextChanged

    End Sub

    ''' <summary>
    ''' X_Control_Ema is recomputed from the text before the key is applied. Case is kept here, so
    ''' lower-case letters are accepted as typed.
    ''' </summary>
    Private Sub txt_Ema1_Us_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Ema1_Us.KeyPress
        If InStr(txt_Ema1_Us.Text, "@") Then
            X_Control_Ema = True
        Else
            X_Control_Ema = False
        End If
        Dim i As Short = Asc(e.KeyChar)
        ' Enter moves to the second email only when this one has text.
        If i = 13 And txt_Ema1_Us.TextLength > 0 Then
            i = 0
            e.KeyChar = Chr(i)
            txt_Ema2_Us.Focus()
            Exit Sub
        End If
        If i = 13 And txt_Ema1_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 8 And txt_Ema1_Us.TextLength > 0 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        ' In this field '_', '-' and '.' are refused in the first position. From the second
        ' character on, they are refused only when doubled.
        If i = 95 And txt_Ema1_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 95 And txt_Ema1_Us.TextLength > 0 Then
            If X_Last_chr = Chr(i) Then
                i = 0
            End If
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 45 And txt_Ema1_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 45 And txt_Ema1_Us.TextLength > 0 Then
            If X_Last_chr = Chr(i) Then
                i = 0
            End If
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 46 And txt_Ema1_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 46 And txt_Ema1_Us.TextLength > 0 Then
            If X_Last_chr = Chr(i) Then
                i = 0
            End If
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        ' '@' is accepted only once and never as the first character. For example, after "ab" the
        ' '@' is taken, but after "ab@c" another one is refused.
        If i = 64 And txt_Ema1_Us.TextLength > 0 And X_Control_Ema = False Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 64 And txt_Ema1_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        ' Letters of both cases and digits pass; any other key is dropped.
        If i > 64 And i < 91 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i > 96 And i < 123 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i > 47 And i < 58 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        i = 0
        e.KeyChar = Chr(i)
    End Sub
    Private Sub txt_Ema1_Us_LostFocus(sender As Object, e As EventArgs) Handles txt_Ema1_Us.LostFocus
        If X_Error Then
            X_Error = False
            Call Assegna_Stringhe()
        End If
    End Sub
    ''' <summary>
    ''' Reading the last character here feeds the doubled-separator test in KeyPress.
    ''' </summary>
    Private Sub txt_Ema1_Us_TextChanged(sender As Object, e As EventArgs) Handles txt_Ema1_Us.TextChanged
        Dim X_Stringa As String = txt_Ema1_Us.Text
        Dim X_Pos_Car As Integer = txt_Ema1_Us.TextLength - 1
        If txt_Ema1_Us.TextLength > 0 Then
            X_Last_chr = X_Stringa.Substring(X_Pos_Car, 1)
        End If
        If X_Last_chr = "@" Then
            X_Control_Ema = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as txt_Ema1_Us, with the checks in a different order. Enter with text moves to
    ''' the country combo without clearing the key.
    ''' </summary>
    Private Sub txt_Ema2_Us_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Ema2_Us.KeyPress
        If InStr(txt_Ema2_Us.Text, "@") Then
            X_Control_Ema = True
        Else
            X_Control_Ema = False
        End If
        Dim i As Short = Asc(e.KeyChar)
        If i = 8 And txt_Ema2_Us.TextLength > 0 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 13 And txt_Ema2_Us.TextLength > 0 Then
            cmb_Country_F.Focus()
            Exit Sub
        End If
        ' As in the first email, '@' is taken once and never in first position.
        If i = 64 And txt_Ema2_Us.TextLength > 0 And X_Control_Ema = False Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 64 And txt_Ema2_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 46 And txt_Ema2_Us.TextLength > 0 Then
            If X_Last_chr = Chr(i) Then
                i = 0
            End If
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 46 And txt_Ema2_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 45 And txt_Ema2_Us.TextLength > 0 Then
            If X_Last_chr = Chr(i) Then
                i = 0
            End If
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 45 And txt_Ema2_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 95 And txt_Ema2_Us.TextLength > 0 Then
            If X_Last_chr = Chr(i) Then
                i = 0
            End If
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i = 95 And txt_Ema2_Us.TextLength = 0 Then
            i = 0
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i > 64 And i < 91 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i > 96 And i < 123 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        If i > 47 And i < 58 Then
            e.KeyChar = Chr(i)
            Exit Sub
        End If
        i = 0
        e.KeyChar = Chr(i)
    End Sub

    ''' <summary>
    ''' Resets X_Control_Ema so it does not carry into the next email field.
    ''' </summary>
    Private Sub txt_Ema2_Us_LostFocus(sender As Object, e As EventArgs) Handles txt_Ema2_Us.LostFocus
        X_Control_Ema = False
        If X_Error Then
            X_Error = False
            Call Assegna_Stringhe()
        End If
    End Sub
    Private Sub txt_Ema2_Us_TextChanged(sender As Object, e As EventArgs) Handles txt_Ema2_Us.TextChanged
        Dim X_Stringa As String = txt_Ema2_Us.Text
        Dim X_Pos_Car As Integer = txt_Ema2_Us.TextLength - 1
        If txt_Ema2_Us.TextLength > 0 Then
            X_Last_chr = X_Stringa.Substring(X_Pos_Car, 1)
        End If
        If X_Last_chr = "@" Then
            X_Control_Ema = True
        End If
    End Sub

    ''' <summary>
    ''' If POS_FORM has no row for X_Form_Num, the coordinates keep their previous values, which
    ''' start at 0. The reader values pass through ToString and an Integer conversion. With several
    ''' rows, the last one wins.
    ''' </summary>
    Private Sub Legge_Pos()
        Call Crea_sSQL(10)
        X_Cmd = Crea_Cmd(sSQL(10), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        Dim X_Reader As SqlCeDataReader
        X_Reader = X_Cmd.ExecuteReader
        Do While X_Reader.Read
            X_Form_Pos_X = ((X_Reader("POS_X")).ToString())
            X_Form_Pos_Y = ((X_Reader("POS_Y")).ToString())
        Loop
        X_Reader.Close()
        Me.Location = New Drawing.Point(X_Form_Pos_X, X_Form_Pos_Y)
    End Sub
    ''' <summary>
    ''' Writes X_Pos_Form_X/Y into the POS_FORM row for X_Form_Num; no row is inserted if none
    ''' exists.
    ''' </summary>
    Private Sub Salva_Pos()
        Call Crea_sSQL(11)
        X_Cmd = Crea_Cmd(sSQL(11), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_Cmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Each entry in X_Par becomes a command parameter, with Nothing replaced by an empty string.
    ''' For that reason this call must directly follow the Crea_sSQL call that built the text.
    ''' </summary>
    Private Function Crea_Cmd(ByVal X_Sql As String, ByVal X_Con As SqlCeConnection) As SqlCeCommand
        Dim X_Comando As New SqlCeCommand(X_Sql, X_Con)
        For Each X_Coppia As KeyValuePair(Of String, String) In X_Par
            X_Comando.Parameters.AddWithValue(X_Coppia.Key, If(X_Coppia.Value, ""))
        Next
        Return X_Comando
    End Function
    ''' <summary>
    ''' X_Par is cleared first so parameters from the previous statement never carry into the next
    ''' command.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        X_Par.Clear()
        Select Case X_Sc
            Case 0

            Case 1
                ' Reads the user's DIR_GEN row, keyed by call sign.
                sSQL(1) = "SELECT * FROM DIR_GEN "
                sSQL(1) = sSQL(1) & "WHERE CALL = @CALL "
                X_Par("@CALL") = X_first_Call

            Case 2

            Case 3
                ' Finds a province by its sign; Legge_Region reads REG_SIG and PREFIX from the
                ' result.
                sSQL(3) = "SELECT * FROM PROV_ITA WHERE PROV_SIG = @PROV_SIG"
                X_Par("@PROV_SIG") = X_Reg_Cer
            Case 4
                ' Has no WHERE clause, so OPER is set on every REG_USER row.
                sSQL(4) = "UPDATE REG_USER SET OPER = @OPER "
                X_Par("@OPER") = X_Update_S(0)

            Case 5
                ' Columns pair with X_Update_S slots as filled in Assegna_Update. COUNTRY_RTX_IT
                ' gets the country name from slot 7, not the prefix.
                sSQL(5) = "UPDATE DIR_GEN SET "
                sSQL(5) = sSQL(5) & "OPER = @OPER,"
                sSQL(5) = sSQL(5) & "M_F = @M_F,"
                sSQL(5) = sSQL(5) & "PROV_RES_SIG = @PROV_RES_SIG,"
                sSQL(5) = sSQL(5) & "PROV_RTX_SIG_IT = @PROV_RTX_SIG_IT,"
                sSQL(5) = sSQL(5) & "REG_RES_SIG = @REG_RES_SIG,"
                sSQL(5) = sSQL(5) & "REG_RTX_SIG_IT = @REG_RTX_SIG_IT,"
                sSQL(5) = sSQL(5) & "CAP_RES = @CAP_RES,"
                sSQL(5) = sSQL(5) & "CAP_RTX_ITA = @CAP_RTX_ITA,"
                sSQL(5) = sSQL(5) & "E_MAIL_1 = @E_MAIL_1,"
                sSQL(5) = sSQL(5) & "E_MAIL_2 = @E_MAIL_2,"
                sSQL(5) = sSQL(5) & "COUNTRY_RTX_IT = @COUNTRY_RTX_IT "
                sSQL(5) = sSQL(5) & "WHERE CALL = @CALL"
                X_Par("@OPER") = X_Update_S(0)
                X_Par("@M_F") = X_Update_S(1)
                X_Par("@PROV_RES_SIG") = X_Update_S(2)
                X_Par("@PROV_RTX_SIG_IT") = X_Update_S(3)
                X_Par("@REG_RES_SIG") = X_Update_S(4)
                X_Par("@REG_RTX_SIG_IT") = X_Update_S(5)
                X_Par("@CAP_RES") = X_Update_S(12)
                X_Par("@CAP_RTX_ITA") = X_Update_S(13)
                X_Par("@E_MAIL_1") = X_Update_S(14)
                X_Par("@E_MAIL_2") = X_Update_S(15)
                X_Par("@COUNTRY_RTX_IT") = X_Update_S(7)
                X_Par("@CALL") = X_first_Call

            Case 6

            Case 7

            Case 8

            Case 9
                ' The prefix is the combo text converted with CInt and joined into the SQL as a
                ' number; provinces signed 'IE' are left out.
                sSQL(9) = "SELECT * FROM PROV_ITA "
                sSQL(9) = sSQL(9) & "WHERE PREFIX = " & CInt(cmb_Country_F.Text) & " "
                sSQL(9) = sSQL(9) & "AND PROV_SIG <> 'IE' "
                sSQL(9) = sSQL(9) & "ORDER BY PROV_SIG"

            Case 10
                ' The form number and the coordinates are Integers joined into the text.
                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
            Case 12
                sSQL(12) = "SELECT * FROM PROV_ITA "
                ' The residence province list is limited to the prefix stored in the user's own
                ' DIR_GEN row.
                sSQL(12) = sSQL(12) & "WHERE PREFIX = (SELECT PREFIX FROM DIR_GEN WHERE CALL = @CALL) "
                X_Par("@CALL") = X_first_Call
                sSQL(12) = sSQL(12) & "AND PROV_SIG <> 'IE' "
                sSQL(12) = sSQL(12) & "ORDER BY PROV_SIG"
            Case 13
                ' Transmission provinces start from the full list less 'IE' and 'XX', until a
                ' country choice narrows it through query 9.
                sSQL(13) = "SELECT * FROM PROV_ITA "
                sSQL(13) = sSQL(13) & "WHERE PROV_SIG <> 'IE' "
                sSQL(13) = sSQL(13) & "AND PROV_SIG <> 'XX' "
                sSQL(13) = sSQL(13) & "ORDER BY PROV_SIG"
            Case 14
                sSQL(14) = "SELECT * FROM COUNTRY WHERE PREFIX = " & CInt(cmb_Country_F.Text)
            Case 15
                sSQL(15) = "SELECT * FROM NOMI_OPER "
                sSQL(15) = sSQL(15) & "WHERE NAME = @NAME"
                X_Par("@NAME") = Trim(X_Nome)
            Case 16
                ' Any non-annulled log for this call and X_Anno_Use counts; Aggiorna_Log only
                ' tests whether one exists.
                sSQL(16) = "SELECT * FROM ELENCO_LOG WHERE CALL_LOG = @CALL_LOG "
                sSQL(16) = sSQL(16) & "AND LOG_ANNUL = 'N' "
                sSQL(16) = sSQL(16) & "AND YEAR_LOG = " & X_Anno_Use
                X_Par("@CALL_LOG") = X_first_Call
            Case 17
                ' Copies name, gender and transmission province into LOG_ITA for the current year.
                sSQL(17) = "UPDATE LOG_ITA SET "
                sSQL(17) = sSQL(17) & "NAME_USER = @NAME_USER,"
                sSQL(17) = sSQL(17) & "GEN_USE = @GEN_USE,"
                sSQL(17) = sSQL(17) & "PROV_USER_SIG = @PROV_USER_SIG "
                sSQL(17) = sSQL(17) & "WHERE CALL_USER = @CALL_USER "
                sSQL(17) = sSQL(17) & "AND ANNO_LOG = @ANNO_LOG"
                X_Par("@NAME_USER") = X_Update_S(0)
                X_Par("@GEN_USE") = X_Update_S(1)
                X_Par("@PROV_USER_SIG") = X_Update_S(3)
                X_Par("@CALL_USER") = X_first_Call
                X_Par("@ANNO_LOG") = X_Anno_Use
            Case 18
                ' PREFIX_RTX comes from X_Old_S(9), which Salva_dati has just reloaded, so it
                ' holds the saved prefix.
                sSQL(18) = "UPDATE ELENCO_LOG SET "
                sSQL(18) = sSQL(18) & "OPER_LOG = @OPER_LOG,"
                sSQL(18) = sSQL(18) & "PV_RTX_SIG = @PV_RTX_SIG,"
                sSQL(18) = sSQL(18) & "REG_RTX_SIG = @REG_RTX_SIG,"
                sSQL(18) = sSQL(18) & "COUNTRY_RTX = @COUNTRY_RTX,"
                sSQL(18) = sSQL(18) & "PREFIX_RTX = " & CInt(X_Old_S(9)) & " "
                sSQL(18) = sSQL(18) & "WHERE CALL_LOG = @CALL_LOG "
                sSQL(18) = sSQL(18) & "AND YEAR_LOG = " & X_Anno_Use
                X_Par("@OPER_LOG") = X_Update_S(0)
                X_Par("@PV_RTX_SIG") = X_Update_S(3)
                X_Par("@REG_RTX_SIG") = X_Update_S(5)
                X_Par("@COUNTRY_RTX") = X_Update_S(7)
                X_Par("@CALL_LOG") = X_first_Call

            Case 19
        End Select
    End Sub

    ''' <summary>
    ''' Sets the caption and the standing warning shown in lbl_Avv_Mu; the error handlers and the
    ''' timer call it to put the warning back.
    ''' </summary>
    Private Sub Assegna_Stringhe()
        Me.Text = "Anagrafica Utente Registrato"
        lbl_Avv_Mu.Text = "ATTENZIONE" & Chr(13) & "Gli inserimenti o le modifiche devono essere comunicate al Contest Manager" & Chr(13) & "In MANCANZA potrebbero non essere considerate nella classifica."
    End Sub
    Private Sub Assegna_Img()
        btn_Salv_03.Image = My.Resources.Resources.Save_01
        btn_Clear_U.Image = My.Resources.Resources.del_01
        btn_Usit_03.Image = My.Resources.Resources.Exit_07
    End Sub
    ''' <summary>
    ''' Looks up the typed name in NOMI_OPER and writes its CODE_NAME into the gender box. With no
    ''' match the box is emptied; with several rows the last one wins.
    ''' </summary>
    Private Sub Legge_Nome()
        Dim X_Reader As SqlCeDataReader
        Dim X_Name As String = ""
        Crea_sSQL(15)
        X_Cmd = Crea_Cmd(sSQL(15), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd.ExecuteReader
        Do While X_Reader.Read
            X_Name = ((X_Reader("CODE_NAME")).ToString())
        Loop
        X_Reader.Close()
        txt_Gen_U.Text = X_Name
    End Sub
    ''' <summary>
    ''' Fills the country name, zone, CONT_AT and DESC_CON labels from COUNTRY for the selected
    ''' prefix. If no row matches, the labels keep their old text.
    ''' </summary>
    Private Sub Legge_Country()
        Call Crea_sSQL(14)
        X_Cmd = Crea_Cmd(sSQL(14), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Reader As SqlCeDataReader
        X_Reader = X_Cmd.ExecuteReader
        Do While X_Reader.Read
            lbl_Coun_Rt_Us.Text = (X_Reader("COUNTRY_NAME")).ToString()
            cmb_Zon_U.Text = (X_Reader("CQ_ZON_DEF")).ToString()
            lbl_Sig_Con_U.Text = (X_Reader("CONT_AT")).ToString()
            lbl_Desc_Con_U.Text = (X_Reader("DESC_CON")).ToString()

        Loop
        X_Reader.Close()
    End Sub
    Private Sub Legge_Prov_Ita(ByVal X_Sc As Integer)

    End Sub

    ''' <summary>
    ''' Case 1 serves the residence province and only sets its region label; case 2 serves the
    ''' transmission province.
    ''' </summary>
    Private Sub Legge_Region(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 1
                Call Crea_sSQL(3)
                X_Cmd = Crea_Cmd(sSQL(3), X_Con_Dbg)
                If X_Con_Dbg.State = ConnectionState.Closed Then
                    X_Con_Dbg.Open()
                End If
                Dim X_Reader As SqlCeDataReader
                X_Reader = X_Cmd.ExecuteReader
                Do While X_Reader.Read
                    lbl_Reg_Re_Us.Text = (X_Reader("REG_SIG")).ToString()
                Loop
                X_Reader.Close()
            Case 2
                Call Crea_sSQL(3)
                X_Cmd = Crea_Cmd(sSQL(3), X_Con_Dbg)
                If X_Con_Dbg.State = ConnectionState.Closed Then
                    X_Con_Dbg.Open()
                End If
                ' Province and region are saved before the read so they can be restored after the
                ' prefix change below.
                Dim W_Prov As String = X_Prov_Cer
                Dim W_Reg As String = lbl_Reg_Rt_Us.Text
                Dim X_Reader As SqlCeDataReader
                X_Reader = X_Cmd.ExecuteReader
                Do While X_Reader.Read
                    lbl_Reg_Rt_Us.Text = (X_Reader("REG_SIG")).ToString()
                    W_Reg = lbl_Reg_Rt_Us.Text
                    cmb_Country_F.Text = (X_Reader("PREFIX")).ToString()
                Loop
                X_Reader.Close()
                ' A new prefix raises cmb_Country_F_SelectedIndexChanged, which may clear or replace the
                ' chosen province and region, so both are set again.
                lbl_Reg_Rt_Us.Text = W_Reg
                cmb_Pvrt_U.Text = W_Prov
                Call Legge_Country()

        End Select
    End Sub
    ''' <summary>
    ''' Fills the residence provinces, the transmission provinces and the fixed list of country
    ''' prefixes. Carica_Dati enables the province combos only for these same five prefixes.
    ''' </summary>
    Private Sub Carica_Cmb()
        cmb_Pvre_U.Items.Clear()
        Call Crea_sSQL(12)
        Dim X_Reader As SqlCeDataReader
        Dim X_Reg As String = ""
        Call Crea_sSQL(12)
        X_Cmd = Crea_Cmd(sSQL(12), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd.ExecuteReader
        Do While X_Reader.Read
            cmb_Pvre_U.Items.Add((X_Reader("PROV_SIG")).ToString())
        Loop
        X_Reader.Close()
        cmb_Pvrt_U.Items.Clear()
        Call Crea_sSQL(13)
        X_Cmd = Crea_Cmd(sSQL(13), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd.ExecuteReader
        Do While X_Reader.Read
            cmb_Pvrt_U.Items.Add((X_Reader("PROV_SIG")).ToString())
        Loop
        X_Reader.Close()
        cmb_Country_F.Items.Clear()
        ' Items are added as Integers; their text matches the prefix strings tested in
        ' Carica_Dati.
        cmb_Country_F.Items.Add(1)
        cmb_Country_F.Items.Add(15)
        cmb_Country_F.Items.Add(36)
        cmb_Country_F.Items.Add(138)
        cmb_Country_F.Items.Add(165)
    End Sub
    ''' <summary>
    ''' Rebuilds the transmission province list for the selected prefix and blanks its text, so
    ''' callers must set the province again afterwards.
    ''' </summary>
    Private Sub Carica_Cmb_Rtx()
        cmb_Pvrt_U.Items.Clear()
        cmb_Pvrt_U.Text = ""
        Call Crea_sSQL(9)
        X_Cmd = Crea_Cmd(sSQL(9), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Reader As SqlCeDataReader
        X_Reader = X_Cmd.ExecuteReader
        Do While X_Reader.Read
            cmb_Pvrt_U.Items.Add((X_Reader("PROV_SIG")).ToString())
        Loop
        X_Reader.Close()
    End Sub
    ''' <summary>
    ''' Fixed zone choices; Legge_Country can also write a zone value.
    ''' </summary>
    Private Sub Carica_Cmb_Zone()
        cmb_Zon_U.Items.Clear()
        cmb_Zon_U.Items.Add("15")
        cmb_Zon_U.Items.Add("33")
    End Sub

    ''' <summary>
    ''' Reads the DIR_GEN row for X_first_Call into X_Old_S, with ITA_ESTERO going into both slot 11
    ''' and slot 16. If no row is found, X_Old_S keeps what it held.
    ''' </summary>
    Private Sub Carica_Dati()
        Call Crea_sSQL(1)
        X_Cmd = Crea_Cmd(sSQL(1), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Reader As SqlCeDataReader
        X_Reader = X_Cmd.ExecuteReader
        Do While X_Reader.Read
            X_Old_S(0) = ((X_Reader("OPER")).ToString())
            X_Old_S(1) = ((X_Reader("M_F")).ToString())
            X_Old_S(2) = ((X_Reader("PROV_RES_SIG")).ToString())
            X_Old_S(3) = ((X_Reader("PROV_RTX_SIG_IT")).ToString())
            X_Old_S(4) = ((X_Reader("REG_RES_SIG")).ToString())
            X_Old_S(5) = ((X_Reader("REG_RTX_SIG_IT")).ToString())
            X_Old_S(6) = ((X_Reader("COUNTRY_RES")).ToString())
            X_Old_S(7) = ((X_Reader("COUNTRY_RTX_IT")).ToString())
            X_Old_S(8) = ((X_Reader("CLUB")).ToString())
            X_Old_S(9) = ((X_Reader("PREFIX")).ToString())
            X_Old_S(10) = ((X_Reader("STAZ_ONOR")).ToString())
            X_Old_S(11) = ((X_Reader("ITA_ESTERO")).ToString())
            X_Old_S(12) = ((X_Reader("CAP_RES")).ToString())
            X_Old_S(13) = ((X_Reader("CAP_RTX_ITA")).ToString())
            X_Old_S(14) = ((X_Reader("E_MAIL_1")).ToString())
            X_Old_S(15) = ((X_Reader("E_MAIL_2")).ToString())
            X_Old_S(16) = ((X_Reader("ITA_ESTERO")).ToString())
            X_Old_S(17) = ((X_Reader("UNIT")).ToString())
            X_Old_S(18) = ((X_Reader("ABIL_NAZ")).ToString())
            X_Old_S(19) = ((X_Reader("ABIL_ITA")).ToString())
            X_Old_S(20) = ((X_Reader("ABIL_WD")).ToString())
            X_Old_S(21) = ((X_Reader("ABIL_AWC")).ToString())
            X_Old_S(22) = ((X_Reader("ABIL_SOSPESA")).ToString())
            X_Old_S(23) = ((X_Reader("ANNO_VAL")).ToString())
            X_Old_S(24) = ((X_Reader("AT_NOAT")).ToString())
            X_Old_S(28) = ((X_Reader("AT_CONT")).ToString())
            X_Old_S(29) = ((X_Reader("CONT_DESC")).ToString())
            X_Old_S(30) = ((X_Reader("CQ_ZONE")).ToString())
            lbl_Pref_Us.Text = ((X_Reader("PREFIX")).ToString())
        Loop
        X_Reader.Close()
        ' Province editing is allowed only when the stored prefix is one of the five values
        ' offered in cmb_Country_F.
        If lbl_Pref_Us.Text = "1" Or lbl_Pref_Us.Text = "165" Or lbl_Pref_Us.Text = "138" Or lbl_Pref_Us.Text = "36" Or lbl_Pref_Us.Text = "15" Then
            cmb_Pvre_U.Enabled = True
            cmb_Pvrt_U.Enabled = True
        Else
            cmb_Pvre_U.Enabled = False
            cmb_Pvrt_U.Enabled = False
        End If
        Call Assegna_Dati()
        txt_Oper_U.Focus()
    End Sub
    ''' <summary>
    ''' Order matters here. Setting txt_Oper_U can fire Legge_Nome, which overwrites the gender, so
    ''' the stored gender is assigned right after. cmb_Country_F is set last because its handler
    ''' rebuilds the province list and restores province, region and postal code from X_Old_S.
    ''' </summary>
    Private Sub Assegna_Dati()
        lbl_Call.Text = X_first_Call
        txt_Oper_U.Text = X_Old_S(0)
        txt_Gen_U.Text = X_Old_S(1)
        cmb_Pvre_U.Text = X_Old_S(2)
        cmb_Pvrt_U.Text = X_Old_S(3)
        lbl_Reg_Re_Us.Text = X_Old_S(4)
        lbl_Reg_Rt_Us.Text = X_Old_S(5)
        txt_Cap_Re_Us.Text = X_Old_S(12)
        txt_Cap_Rt_Us.Text = X_Old_S(13)
        txt_Ema1_Us.Text = X_Old_S(14)
        txt_Ema2_Us.Text = X_Old_S(15)
        lbl_Ie_U.Text = X_Old_S(16)
        lbl_onor_Us.Text = X_Old_S(10)
        lbl_Coun_Re_Us.Text = X_Old_S(6)
        lbl_Coun_Rt_Us.Text = X_Old_S(7)
        lbl_Naz_U.Text = X_Old_S(18)
        lbl_Ita_U.Text = X_Old_S(19)
        lbl_Wd_U.Text = X_Old_S(20)
        lbl_Awc_U.Text = X_Old_S(21)
        lbl_As_U.Text = X_Old_S(22)
        lbl_Year_U.Text = X_Old_S(23)
        lbl_AT_U.Text = X_Old_S(24)
        lbl_Sig_Con_U.Text = X_Old_S(28)
        lbl_Desc_Con_U.Text = X_Old_S(29)
        cmb_Zon_U.Text = X_Old_S(30)
        cmb_Country_F.Text = X_Old_S(9)
    End Sub
    ''' <summary>
    ''' Stops at the first differing field and leaves X_Modif True. The name is compared through
    ''' X_Nome, untrimmed. The country is compared with the stored PREFIX, X_Old_S(9). Region
    ''' labels are not compared; they change only through their provinces.
    ''' </summary>
    Private Sub Controllo_Modifiche()
        If X_Nome = X_Old_S(0) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If txt_Gen_U.Text = X_Old_S(1) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If txt_Cap_Re_Us.Text = X_Old_S(12) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If txt_Cap_Rt_Us.Text = X_Old_S(13) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If txt_Ema1_Us.Text = X_Old_S(14) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If txt_Ema2_Us.Text = X_Old_S(15) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If cmb_Pvre_U.Text = X_Old_S(2) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If cmb_Pvrt_U.Text = X_Old_S(3) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If CInt(cmb_Country_F.Text) = X_Old_S(9) Then
            X_Modif = False
        Else
            X_Modif = True
            Exit Sub
        End If
        If cmb_Zon_U.Text = X_Old_S(30) Then
            X_Modif = False
        Else
            X_Modif = True
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure: a name under 3 characters gives 1, an
    ''' empty gender 2, no '@' in the first email 5, and none in the second 6. Lengths include
    ''' spaces, so "AB " passes.
    ''' </summary>
    Private Sub Controllo_Errori()
        If txt_Oper_U.TextLength < 3 Then
            X_Err_Num = 1
            X_Error = True
            Exit Sub
        End If
        If txt_Gen_U.TextLength < 1 Then
            X_Err_Num = 2
            X_Error = True
            Exit Sub
        End If
        If InStr(txt_Ema1_Us.Text, "@") = 0 Then
            X_Err_Num = 5
            X_Error = True
            Exit Sub
        End If
        If InStr(txt_Ema2_Us.Text, "@") = 0 Then
            X_Err_Num = 6
            X_Error = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' LOG_ITA and ELENCO_LOG are updated only when a current-year, non-annulled ELENCO_LOG entry
    ''' exists; otherwise nothing is written.
    ''' </summary>
    Private Sub Aggiorna_Log()
        Dim X_Reader As SqlCeDataReader
        Dim X_Log As Boolean = False
        Call Crea_sSQL(16)
        X_Cmd = Crea_Cmd(sSQL(16), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_Reader = X_Cmd.ExecuteReader
        ' Reading any row is enough to mark the log as present.
        Do While X_Reader.Read
            X_Log = True
        Loop
        X_Reader.Close()
        If X_Log Then
            Call Crea_sSQL(17)
            X_Cmd = Crea_Cmd(sSQL(17), X_Con_Ita)
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_Cmd.ExecuteNonQuery()
            Call Crea_sSQL(18)
            X_Cmd = Crea_Cmd(sSQL(18), X_Con_Ita)
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_Cmd.ExecuteNonQuery()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Values are trimmed before saving, and slot 7 takes the displayed country name. Other slots
    ''' keep whatever they held.
    ''' </summary>
    Private Sub Assegna_Update()
        X_Update_S(0) = Trim(txt_Oper_U.Text)
        X_Update_S(1) = Trim(txt_Gen_U.Text)
        X_Update_S(2) = Trim(cmb_Pvre_U.Text)
        X_Update_S(3) = Trim(cmb_Pvrt_U.Text)
        X_Update_S(4) = Trim(lbl_Reg_Re_Us.Text)
        X_Update_S(5) = Trim(lbl_Reg_Rt_Us.Text)
        X_Update_S(12) = Trim(txt_Cap_Re_Us.Text)
        X_Update_S(13) = Trim(txt_Cap_Rt_Us.Text)
        X_Update_S(14) = Trim(txt_Ema1_Us.Text)
        X_Update_S(15) = Trim(txt_Ema2_Us.Text)
        X_Update_S(7) = Trim(lbl_Coun_Rt_Us.Text)
    End Sub
    ''' <summary>
    ''' DIR_GEN is written first, then REG_USER, and the record is reloaded so X_Old_S matches what
    ''' was saved.
    ''' </summary>
    Private Sub Salva_dati()
        Call Crea_sSQL(5)
        X_Cmd = Crea_Cmd(sSQL(5), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        ' REG_USER is reached through X_Con_Ita, so the operator name is written to both
        ' databases.
        Call Crea_sSQL(4)
        X_Cmd = Crea_Cmd(sSQL(4), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        Call Carica_Dati()
    End Sub
    ''' <summary>
    ''' Runs once: it disables itself and restores the standing warning over the save message.
    ''' </summary>
    Private Sub tim_Ritar_Tick(sender As Object, e As EventArgs) Handles tim_Ritar.Tick
        tim_Ritar.Enabled = False
        Call Assegna_Stringhe()
    End Sub
End Class
