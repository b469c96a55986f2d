' Edits or cancels one contact row of LOG_ITA, chosen by the id shown in lbl_Mod_Id. Carica_Dati
' copies the row into the controls and into the X_Old_Mod snapshot. Change handlers compare each
' field with that snapshot and call Controllo_Modifiche, which grows the modification code and
' count and enables Save. A retyped callsign must pass btn_Find_Click's chain of country,
' enabling, operator, directory and duplicate checks, which report through frm_Log_Ita.lbl_Avvi.
' btn_Sav_Click then either marks the row cancelled or validates and writes it, recomputes the
' score on frm_Log_Ita_Sit and closes the form.
Imports System.Data.SqlServerCe
Imports System.Drawing.Drawing2D
Public Class frm_Mod_Qso
    ''' <summary>
    ''' X_Con_Dbg serves the directory, country and province lookups, and X_Con_Ita holds the
    ''' LOG_ITA rows. Every method opens the connection it needs just before its command, closes it
    ''' right after, and FormClosed disposes both.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Set only by btn_Uscit_Click; FormClosing lets a user close go through only when this is
    ''' True.
    ''' </summary>
    Dim X_Esci As Boolean
    Dim X_Last_chr As String
    ''' <summary>
    ''' Callsign used for the directory and log lookups: the prefix (only the part after the slash
    ''' when there is a stroke) followed by club and unit. Example: prefix "12/34", club "AB", unit
    ''' "5" gives "34AB5".
    ''' </summary>
    Dim X_Rice_New As String = ""
    ''' <summary>
    ''' Prefix text. After stroke handling it keeps only the part after the slash, so "12/34" leaves
    ''' "34". Controllo_Country(1) and the stroke UPDATE read it through CInt, so it must hold
    ''' digits only.
    ''' </summary>
    Dim X_Rice_St As String
    Dim X_Form_Num As Integer = 27
    ''' <summary>
    ''' One slot per query kind. Crea_sSQL(n) fills slot n and the caller runs it at once, so a slot
    ''' is only valid right after its Crea_sSQL call. Controllo_Country appends to slot 9 before
    ''' running it.
    ''' </summary>
    Dim sSQL(15) As String
    Dim X_X_Cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    Dim X_AT_sn As String = "Y"
    ''' <summary>
    ''' Shared result flag, reset and set by Control_Abil, Controllo_User, legge_Dir, Legge_Log,
    ''' Controllo_Errori and Legge_Country_S. Callers test it right after each call, because the
    ''' next check overwrites it; X_Err_Num picks the message when a check has several outcomes.
    ''' </summary>
    Dim X_Error As Boolean = False
    Dim X_Ann_Coll As Boolean
    Dim X_Dupe As Boolean
    ''' <summary>
    ''' Indices 0 to 9 are filled by legge_Dir from the directory row, and 6 and 26 to 28 by
    ''' Legge_Country_S. Assegna_dati reads indices 2 to 6 and 9.
    ''' </summary>
    Dim X_Qso_S(28) As String
    Dim X_Qso_N(10) As Integer
    Dim X_Log_N(8) As Integer
    Dim X_Log_S(25) As String
    Dim X_Annul As Boolean
    Dim X_Anag_S(15) As String
    Dim X_Anag_N(5) As Integer
    Dim X_Err_Num As Integer
    Dim X_Nome As String
    ''' <summary>
    ''' Snapshot of the row as loaded, used to detect edits. Mapping: 0 PROG_RIC, 1 NOME_OPER, 2
    ''' GEN_OPE, 3 QSO_RST, 4 QSO_MODE, 5 QSO_BAND, 6 AT_CONT, 7 PROV_COL_SIG, 8 REG_COL_SIG, 9
    ''' prefix (as "col/stroke" for stroke rows), 10 CLUB_COL, 11 UNIT_COL, 12 DATA_COL, 13
    ''' TIME_COL, 14 COUNTRY_COL, 15 AT_NOAT, 16 CALL_COL.
    ''' </summary>
    Dim X_Old_Mod(20) As String
    Dim X_New_Mod(30) As String
    ''' <summary>
    ''' Modification count, loaded from NU_MOD and raised by one for every change
    ''' Controllo_Modifiche records.
    ''' </summary>
    Dim X_Num_Mod As Integer
    Dim X_Pref_Coun As Integer
    ''' <summary>
    ''' "N" means no change recorded yet. The first change replaces it with a three-letter code, and
    ''' each later one appends "-" and its code. Loaded from COD_MOD, so the codes from earlier
    ''' edits of the same row are kept.
    ''' </summary>
    Dim X_Mod_Code As String
    Dim X_Mod_Desc As String
    ''' <summary>
    ''' True until the end of Load, so the change handlers triggered while Carica_Dati and
    ''' Carica_Cmb fill the controls record nothing.
    ''' </summary>
    Dim X_Init As Boolean = True
    Dim X_Str As Boolean
    ''' <summary>
    ''' Result of Controllo_Country: True when the looked-up COUNTRY row has PREF_DEL = "Y".
    ''' </summary>
    Dim X_Country_Del As Boolean

    ''' <summary>
    ''' Frees both connections when the form closes, so nothing may use them after this.
    ''' </summary>
    Private Sub frm_Mod_Qso_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        X_Con_Ita.Dispose()
        X_Con_Dbg.Dispose()

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Any close by the user not started through btn_Uscit_Click is cancelled. This covers closes
    ''' from the keyboard, which matters because the form has no border.
    ''' </summary>
    Private Sub frm_Mod_Qso_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' F2 exits. F9 saves when Save is enabled and otherwise searches the typed callsign. Escape
    ''' reloads the row through btn_Clear_Click. Ctrl+Shift+Up/Down step the volume on frm_Volume
    ''' and give focus back to txt_Unit. The other keys listed do nothing.
    ''' </summary>
    Private Sub frm_Mod_Qso_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1 And e.Control
            Case Keys.F1
            Case Keys.F2
                Call btn_Uscit_Click(sender, e)
            Case Keys.F3
            Case Keys.F4
            Case Keys.F5
            Case Keys.F6
            Case Keys.F7
            Case Keys.F8
            Case Keys.F9
                If btn_Sav.Enabled = True Then
                    Call btn_Sav_Click(sender, e)
                Else
                    Call btn_Find_Click(sender, e)
                End If
            Case Keys.F10
                SendKeys.Send("{%}")
            Case Keys.F11
            Case Keys.F12
            Case Keys.Escape
                Call btn_Clear_Click(sender, e)
            Case Keys.D And (e.Alt And e.Shift)
            Case Keys.M And (e.Control And e.Shift)
            Case Keys.Up And (e.Control And e.Shift)
                frm_Volume.btn_Aumen_Click(sender, e)
                txt_Unit.Focus()
            Case Keys.Down And (e.Control And e.Shift)
                frm_Volume.btn_Meno_Click(sender, e)
                txt_Unit.Focus()
            Case Keys.P And (e.Control And e.Shift)
                txt_Unit.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Order matters here. Carica_Dati fills the controls before Carica_Cmb adds the list items,
    ''' the score on frm_Log_Ita_Sit is recomputed, and only then is Save disabled and X_Init
    ''' cleared. As a result nothing set during loading counts as a user edit.
    ''' </summary>
    Private Sub frm_Mod_Qso_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Location = New Point(X_Mod_Pos_X, X_Mod_Pos_Y)
        ' The date/time change button appears only when X_Log_Cart_Use is set.
        If X_Log_Cart_Use = True Then
            btn_Cambia_Data.Visible = True
        Else
            btn_Cambia_Data.Visible = False
        End If
        Call Assegna_Img()

        Call Carica_Dati()
        Call Carica_Cmb()
        Call frm_Log_Ita_Sit.Carica_Punti()
        Call frm_Log_Ita_Sit.Calcolo_Score()

        btn_Sav.Enabled = False
        X_Init = False
        txt_Prog_Rm.Focus()
    End Sub

    ''' <summary>
    ''' Draws a vertical yellow-to-orange-red gradient over the whole client area, but only when
    ''' X_Color is set.
    ''' </summary>
    Private Sub frm_Mod_Qso_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color = True Then
            Dim cl1 As Color = Color.Yellow
            Dim cl2 As Color = Color.OrangeRed
            Dim Gr As New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), cl1, cl2)
            e.Graphics.FillRectangle(Gr, 0, 0, Me.Width, Me.Height)
            Gr.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Forces a repaint so the gradient is stretched to the new height.
    ''' </summary>
    Private Sub frm_Mod_Qso_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub

    Private Sub btn_Uscit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Uscit.Click
        X_Esci = True
        Close()
    End Sub

    ''' <summary>
    ''' Validates a retyped callsign step by step. Each failure shows a message on
    ''' frm_Log_Ita.lbl_Avvi, moves focus and returns. On success it switches to the label view,
    ''' copies operator data from the directory, and enables Save unless the callsign is already in
    ''' the log.
    ''' </summary>
    Private Sub btn_Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find.Click
        Dim pos As Integer
        Dim lun As Integer

        ' Prefix, club and unit are all required; focus goes to the first empty one.
        If txt_Pref_M.Text = "" Then
            txt_Pref_M.Focus()
            Exit Sub
        End If
        If txt_Club_M.Text = "" Then
            txt_Club_M.Focus()
            Exit Sub
        End If
        If txt_Unit.Text = "" Then
            txt_Unit.Focus()
            Exit Sub
        End If
        frm_Log_Ita.lbl_Avvi.Visible = False
        frm_Log_Ita.lbl_Avvi.Text = ""

        ' X_Stroke is kept up to date by the txt_Pref_M handlers. Without a stroke, the whole
        ' prefix is the country prefix.
        If X_Stroke = False Then
            X_Rice_New = Trim(txt_Pref_M.Text) & Trim(txt_Club_M.Text) & Trim(txt_Unit.Text)
            X_Rice_Cou = Trim(txt_Pref_M.Text)
        Else
            X_Rice_St = Trim(txt_Pref_M.Text)
            ' InStr is 1-based, so Substring(0, pos - 1) is the text before the slash and
            ' Substring(pos, lun) the text after it. Example: "12/34" gives pos 3 and lun 2, then
            ' X_Rice_Cou "12" and X_Rice_St "34".
            pos = InStr(1, X_Rice_St, "/", CompareMethod.Text)
            lun = Trim(Len(X_Rice_St) - pos)
            X_Rice_Cou = X_Rice_St.Substring(0, pos - 1)
            ' These five values before the slash are refused as stroke combinations. The message
            ' goes to both log forms.
            If X_Rice_Cou = "1" Or X_Rice_Cou = "15" Or X_Rice_Cou = "36" Or X_Rice_Cou = "138" Or X_Rice_Cou = "165" Then
                frm_Log_Ita_Sit.lbl_Avvi.Visible = True
                frm_Log_Ita.lbl_Avvi.Visible = True
                frm_Log_Ita_Sit.lbl_Avvi.Text = "Combinazione Stroke Non Ammessa"
                frm_Log_Ita.lbl_Avvi.Text = "Combinazione Stroke Non Ammessa"
                txt_Pref_M.Focus()
                Exit Sub
            End If
            X_Rice_St = X_Rice_St.Substring(pos, lun)
            X_Rice_New = X_Rice_St & Trim(txt_Club_M.Text) & Trim(txt_Unit.Text)
        End If

        ' Mode 1 checks the prefix in X_Rice_St and mode 2 the one in X_Rice_Cou, so for a stroke
        ' call both the part after the slash and the part before it must belong to a country that
        ' is not deleted.
        Call Controllo_Country(1)
        If X_Country_Del = True Then
            frm_Log_Ita.lbl_Avvi.Visible = True
            frm_Log_Ita.lbl_Avvi.Text = "COUNTRY DELETED - PER CONTINUARE Correggi il Prefix"
            txt_Pref_M.Focus()

            Exit Sub
        End If
        Call Controllo_Country(2)
        If X_Country_Del = True Then
            frm_Log_Ita.lbl_Avvi.Visible = True
            frm_Log_Ita.lbl_Avvi.Text = "COUNTRY DELETED - PER CONTINUARE Correggi il Prefix"
            txt_Pref_M.Focus()

            Exit Sub
        End If
        ' Fails when the directory marks this callsign as not enabled and suspended.
        Call Control_Abil()
        If X_Error = True Then
            frm_Log_Ita.lbl_Avvi.Text = "Prefix Non Abilitato per Questo Contest"
            frm_Log_Ita.lbl_Avvi.Visible = True

            Exit Sub
        End If
        ' A callsign equal to the one already shown needs no further checks.
        If X_Rice_New = Trim(lbl_Call_M.Text) Then

            Exit Sub
        End If
        X_Error = False
        ' Refuses the user's own callsign and the two multi-operator members, with a message for
        ' each case.
        Call Controllo_User()
        If X_Error = True Then
            Select Case X_Err_Num
                Case 1
                    frm_Log_Ita.lbl_Avvi.Text = "Non Puoi inserire il Tuo call"
                    frm_Log_Ita.lbl_Avvi.Visible = True
                Case 2
                    frm_Log_Ita.lbl_Avvi.Text = "Non Puoi inserire " & X_Rice_New & " Componente della Multi"
                    frm_Log_Ita.lbl_Avvi.Visible = True
                Case 3
                    frm_Log_Ita.lbl_Avvi.Text = "Non Puoi inserire " & X_Rice_New & " Componente della Multi"
                    frm_Log_Ita.lbl_Avvi.Visible = True
            End Select
            ' After a refused callsign both buttons stay off; btn_Clear_Click turns Annul back on.
            btn_Annul.Enabled = False
            btn_Find.Enabled = False

            Exit Sub
        End If
        ' legge_Dir leaves X_Error False only when the directory has the callsign. In that case
        ' the typed parts are frozen into lbl_Call_M, operator data is copied in, and X_Modif is
        ' set so Save takes the validation path.
        Call legge_Dir()
        If X_Error = False Then

            btn_Find.Enabled = False
            lbl_Call_M.Text = txt_Pref_M.Text + txt_Club_M.Text + txt_Unit.Text
            lbl_Call_M.Visible = True
            txt_Pref_M.Visible = False
            txt_Club_M.Visible = False
            txt_Unit.Visible = False
            Call Assegna_dati()
            btn_Annul.Enabled = False
            X_Modif = True
            txt_Prog_Rm.Focus()

        Else
            ' Not in the directory: Save is hidden and resource message 23 is shown.
            btn_Sav.Visible = False

            frm_Log_Ita.lbl_Avvi.Visible = True
            frm_Log_Ita.lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(23)))
            btn_Clear.Focus()

            Exit Sub
        End If
        ' Duplicate check against the user's log for the current year and log number. It matches
        ' any stored callsign ending in X_Rice_New, so the stroke form of the same call also
        ' counts.
        Call Legge_Log()

        ' A duplicate locks the progressive box and points the user to Clear; otherwise the edit
        ' can be saved.
        If X_Error = True Then
            X_Dupe = True

            frm_Log_Ita.lbl_Avvi.Visible = True
            txt_Prog_Rm.Enabled = False
            btn_Clear.Focus()
            Exit Sub
        Else
            btn_Sav.Enabled = True
        End If
        ' For stroke calls the country data is read again from the part before the slash, and the
        ' operator fields are reapplied.
        If X_Str = True Then
            Call Legge_Country_S()
        End If
    End Sub

    ''' <summary>
    ''' Either commits a pending cancellation or validates and writes the edited row. Both paths
    ''' recompute the score and close the form. When neither X_Annul nor X_Modif is set, pressing
    ''' Save does nothing.
    ''' </summary>
    Private Sub btn_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav.Click
        Dim wmsg As String

        frm_Log_Ita.lbl_Avvi.Visible = False
        ' Each appended code adds four characters, so the chain passes 60 characters after about
        ' 16 recorded changes. For example, "MPR" plus 15 more codes is 63 characters. The chain
        ' is then replaced by "XXX", and the description carries the count instead; Str puts a
        ' leading space before a positive number.
        If Len(X_Mod_Code) > 60 Then
            X_Mod_Code = "XXX"
            X_Mod_Desc = "Modifiche sul Qso = " + Str(X_Num_Mod)
        End If
        ' Cancellation sets COL_ANN = 'Y', the cancel date and code 'ANU' with the current count.
        ' No other field is written.
        If X_Annul = True Then
            Call Crea_sSQL(2)
            X_X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)
            If X_Con_Ita.State = ConnectionState.Closed Then
                X_Con_Ita.Open()
            End If
            X_X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()

            frm_Log_Ita.lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(98)))
            frm_Log_Ita.lbl_Avvi.Visible = False
            frm_Log_Ita_Sit.Carica_Punti()
            frm_Log_Ita_Sit.Calcolo_Score()

            Call btn_Uscit_Click(sender, e)
            Exit Sub
        End If
        If X_Modif = True Then

            ' Requires an operator name of at least two characters and a gender of exactly "M" or
            ' "F".
            Call Controllo_Errori()
            If X_Error = True Then
                Select Case X_Err_Num
                    Case 1
                        frm_Log_Ita.lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(26)))
                        frm_Log_Ita.lbl_Avvi.Visible = True
                        txt_Ope_M.Focus()
                    Case 2
                        frm_Log_Ita.lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(26)))
                        frm_Log_Ita.lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(27)))
                        frm_Log_Ita.lbl_Avvi.Visible = True
                        txt_Gen.Focus()
                End Select

                Exit Sub
            End If
            ' Writes every editable field through Crea_sSQL(5). After the score refresh and
            ' setting X_Backup, the row is reloaded and the form closed.
            Call Salva_Dati_M()
            frm_Log_Ita_Sit.Carica_Punti()
            frm_Log_Ita_Sit.Calcolo_Score()
            X_Backup = True

            Call btn_Clear_Click(sender, e)
            Call btn_Uscit_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the stored row, including X_Mod_Code, X_Num_Mod and X_Mod_Desc, so unsaved edits and
    ''' their recorded codes are dropped. It also restores the editable layout: callsign boxes
    ''' shown, report and mode as labels.
    ''' </summary>
    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click

        Call Carica_Dati()

        frm_Log_Ita.lbl_Avvi.Text = ""
        frm_Log_Ita.lbl_Avvi.Visible = False
        lbl_Call_M.Visible = False
        txt_Club_M.Visible = True
        txt_Unit.Visible = True
        txt_Pref_M.Visible = True
        btn_Rst.Enabled = True
        cmb_R.Visible = False
        cmb_S.Visible = False
        lbl_Rs.Visible = True
        btn_Mode.Enabled = True
        cmb_Mode.Visible = False
        lbl_Mode.Visible = True
        btn_Annul.Enabled = True
    End Sub

    ''' <summary>
    ''' Only arms the cancellation. The row is changed when btn_Sav_Click runs with X_Annul set, and
    ''' lbl_Ann is set to "Y" for display only.
    ''' </summary>
    Private Sub btn_Annul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Annul.Click
        X_Annul = True
        btn_Find.Enabled = False
        frm_Log_Ita.lbl_Avvi.Visible = True

        frm_Log_Ita_Sit.lbl_Avvi.Visible = True
        frm_Log_Ita.lbl_Avvi.Text = "ATTENZIONE - Stai per ANNULLARE il Qso n. " + lbl_Prog_I.Text + Chr(13) + "Premi Salva per confermare"
        frm_Log_Ita_Sit.lbl_Avvi.Text = "ATTENZIONE - Stai per ANNULLARE il Qso n. " + lbl_Prog_I.Text + Chr(13) + "Premi Salva per confermare"
        lbl_Ann.Text = "Y"
        btn_Sav.Enabled = True

    End Sub

    ''' <summary>
    ''' Switches the signal report between its label and the two combos. Hiding also disables cmb_S;
    ''' cmb_R_SelectedIndexChanged enables it again.
    ''' </summary>
    Private Sub btn_Rst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Rst.Click
        If lbl_Rs.Visible = True Then
            lbl_Rs.Visible = False
            cmb_R.Visible = True
            cmb_S.Visible = True
        Else
            lbl_Rs.Visible = True
            cmb_R.Visible = False
            cmb_S.Visible = False
            cmb_S.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switches the mode between its label and the combo.
    ''' </summary>
    Private Sub btn_Mode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Mode.Click
        If cmb_Mode.Visible = False Then
            lbl_Mode.Visible = False
            cmb_Mode.Visible = True
        Else
            lbl_Mode.Visible = True
            cmb_Mode.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opening the panel stops frm_Main.tim_Clock, clears lbl_Data and disables Save. Closing it
    ''' restarts the clock and enables Save again.
    ''' </summary>
    Private Sub btn_Cambia_Data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cambia_Data.Click
        If pan_Time.Visible = True Then
            frm_Main.tim_Clock.Enabled = True
            pan_Time.Visible = False
            btn_Sav.Enabled = True
        Else
            frm_Main.tim_Clock.Enabled = False
            lbl_Data.Text = ""
            pan_Time.Visible = True
            btn_Sav.Enabled = False
            cmb_Date.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds lbl_Data as "date hh:mm:00". For example, hour "14" and minute "05" give
    ''' "&lt;date&gt; 14:05:00". If the date is still the "Select Date" placeholder from Carica_Cmb,
    ''' only the clock is restarted.
    ''' </summary>
    Private Sub btn_Ch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ch.Click
        pan_Time.Visible = False
        If cmb_Date.Text <> "Select Date" Then
            lbl_Data.Text = cmb_Date.Text + " " + cmb_Ora.Text + ":" + cmb_Time.Text + ":00"
        Else
            frm_Main.tim_Clock.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Report text is the two parts joined, e.g. "5" and "9+10" give "59+10".
    ''' </summary>
    Private Sub cmb_R_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_R.SelectedIndexChanged
        If X_Init = False Then
            lbl_Rs.Text = cmb_R.Text + cmb_S.Text
            cmb_S.Enabled = True
        End If
    End Sub

    Private Sub cmb_S_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_S.SelectedIndexChanged
        If X_Init = False Then
            lbl_Rs.Text = cmb_R.Text + cmb_S.Text
            ' A report equal to the stored QSO_RST is not recorded as a change.
            If lbl_Rs.Text = X_Old_Mod(3) Then

                Exit Sub
            End If
            Call Controllo_Modifiche(7)

        End If
    End Sub

    Private Sub cmb_Mode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Mode.SelectedIndexChanged
        If X_Init = False Then
            lbl_Mode.Text = cmb_Mode.Text
            ' A mode equal to the stored QSO_MODE is not recorded as a change.
            If lbl_Mode.Text = X_Old_Mod(4) Then

                Exit Sub

            End If
            Call Controllo_Modifiche(8)
        End If
    End Sub

    Private Sub cmb_Pref_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim wkey As Short = Asc(e.KeyChar)
        wkey = 0
        e.KeyChar = Chr(wkey)
    End Sub

    ''' <summary>
    ''' Digits only, with no leading zero. Backspace works only when there is text, and Enter with
    ''' text moves focus to Save. Every other key is replaced with Chr(0), which the box does not
    ''' insert.
    ''' </summary>
    Private Sub txt_Prog_Rm_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_Prog_Rm.KeyPress
        Dim wkey As Short = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Prog_Rm.TextLength = 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 13 And txt_Prog_Rm.TextLength > 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
            btn_Sav.Focus()
        ElseIf wkey = 13 And txt_Prog_Rm.TextLength = 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 8 And txt_Prog_Rm.TextLength > 0 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey > 47 And wkey < 58 Then
            e.KeyChar = Chr(wkey)
        Else
            wkey = 0
            e.KeyChar = Chr(wkey)
        End If
    End Sub

    Private Sub txt_Prog_Rm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Prog_Rm.TextChanged
        ' Only a value different from the stored PROG_RIC is passed on to the change tracker.
        If txt_Prog_Rm.Text = X_Old_Mod(0) Then

            Exit Sub
        End If
        Call Controllo_Modifiche(2)
    End Sub

    ''' <summary>
    ''' Same digit rules as the progressive box, except that Enter with text starts btn_Find_Click
    ''' directly.
    ''' </summary>
    Private Sub txt_Unit_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_Unit.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim wkey As Short = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Unit.TextLength = 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 13 And txt_Unit.TextLength > 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
            Call btn_Find_Click(sender, e)
        ElseIf wkey = 13 And txt_Unit.TextLength = 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 8 And txt_Unit.TextLength > 0 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey > 47 And wkey < 58 Then
            e.KeyChar = Chr(wkey)
        Else
            wkey = 0
            e.KeyChar = Chr(wkey)
        End If
    End Sub

    Private Sub txt_Unit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Unit.TextChanged
        ' This path clears X_Modif and sets it again only when lbl_Call_M differs from the stored
        ' CALL_COL. lbl_Call_M changes only in btn_Find_Click, so typing in the unit box alone
        ' records nothing.
        If txt_Unit.Text = X_Old_Mod(11) Then

            Exit Sub

        End If
        Call Controllo_Modifiche(0)

    End Sub
    Private Sub cmb_Ora_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Ora.SelectedIndexChanged
        ' Any difference between lbl_Data and the stored date and time is recorded. While the date
        ' panel is open lbl_Data is empty, so any combo change there counts.
        If lbl_Data.Text = X_Old_Mod(12) + " " + X_Old_Mod(13) Then

        Else
            Call Controllo_Modifiche(6)
        End If
    End Sub

    Private Sub cmb_Time_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Time.SelectedIndexChanged
        If lbl_Data.Text = X_Old_Mod(12) + " " + X_Old_Mod(13) Then

        Else
            Call Controllo_Modifiche(6)
        End If
    End Sub

    Private Sub cmb_Date_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Date.SelectedIndexChanged
        If lbl_Data.Text = X_Old_Mod(12) + " " + X_Old_Mod(13) Then

        Else
            Call Controllo_Modifiche(6)
        End If
    End Sub

    ''' <summary>
    ''' Records one field change; X_Sc selects the field. Each case compares the control with its
    ''' X_Old_Mod slot and, when they differ, adds the field's code and raises X_Num_Mod. Every call
    ''' that finds a difference counts, even for the same field. For example, with X_Mod_Code "N",
    ''' editing the progressive and then the mode gives "MPR-MMO", two more changes and "Modifiche
    ''' Multiple". Each keystroke that leaves txt_Prog_Rm unequal to the stored value appends
    ''' another "-MPR".
    ''' </summary>
    Private Sub Controllo_Modifiche(ByVal X_Sc As Integer)
        If X_Init = True Then

            Exit Sub
        End If
        Select Case X_Sc
            Case 0
                'Nom At

                X_Modif = False

                ' The callsign is compared as a whole through lbl_Call_M, not part by part.
                If lbl_Call_M.Text <> X_Old_Mod(16) Then
                    If X_Mod_Code = "N" Then
                        X_Mod_Code = "MCQ"
                        X_Num_Mod = X_Num_Mod + 1
                        X_Mod_Desc = "Cambio del Nominativo Qso"
                    Else
                        X_Mod_Code += "-MCQ"
                        X_Num_Mod = X_Num_Mod + 1
                        X_Mod_Desc = "Modifiche Multiple"
                    End If
                    X_Modif = True
                    btn_Sav.Enabled = True
                End If

            Case 1
                'Pref At

            Case 2
                'Prog Rm

                If txt_Prog_Rm.TextLength > 0 Then
                    If txt_Prog_Rm.Text <> X_Old_Mod(0) Then
                        If X_Mod_Code = "N" Then
                            X_Mod_Code = "MPR"
                            X_Num_Mod = X_Num_Mod + 1
                            X_Mod_Desc = "Cambio del Progressivo"
                        Else
                            X_Mod_Code += "-MPR"
                            X_Num_Mod = X_Num_Mod + 1
                            X_Mod_Desc = "Modifiche Multiple"
                        End If
                        btn_Sav.Enabled = True
                    End If
                    X_Modif = True
                End If
            Case 3
                'Ope Mn

                If txt_Ope_M.TextLength > 0 Then
                    If txt_Ope_M.Text <> X_Old_Mod(1) Then
                        If X_Mod_Code = "N" Then
                            X_Mod_Code = "MNO"
                            X_Num_Mod = X_Num_Mod + 1
                            X_Mod_Desc = "Cambio Nome Operatore"
                        Else
                            X_Mod_Code += "-MNO"
                            X_Num_Mod = X_Num_Mod + 1
                            X_Mod_Desc = "Modifiche Multiple"
                        End If
                        btn_Sav.Enabled = True
                    End If
                    X_Modif = True
                Else
                    Exit Sub
                End If

            Case 4
                'Genere

                If txt_Gen.TextLength > 0 Then
                    If txt_Gen.Text <> X_Old_Mod(2) Then
                        If X_Mod_Code = "N" Then
                            X_Mod_Code = "MGO"
                            X_Num_Mod = X_Num_Mod + 1
                            X_Mod_Desc = "Cambio Genere Operatore"
                        Else
                            X_Mod_Code += "-MGO"
                            X_Num_Mod = X_Num_Mod + 1
                            X_Mod_Desc = "Modifiche Multiple"
                        End If
                        btn_Sav.Enabled = True
                    End If
                    X_Modif = True
                Else
                    Exit Sub
                End If
            Case 5
                'Provincia Rtx
                If cmb_Pv_Col.Text <> X_Old_Mod(7) Then
                    If X_Mod_Code = "N" Then
                        X_Mod_Code = "MPV"
                        X_Num_Mod = X_Num_Mod + 1
                        X_Mod_Desc = "Cambio Provincia Rtx"
                    Else
                        X_Mod_Code += "-MPV"
                        X_Num_Mod = X_Num_Mod + 1
                        X_Mod_Desc = "Modifiche Multiple"
                    End If
                    btn_Sav.Enabled = True
                    X_Modif = True
                Else
                    Exit Sub
                End If


            Case 6
                'Data Time

                If lbl_Data.Text <> "N" Then
                    If lbl_Data.Text <> X_Old_Mod(12) + " " + X_Old_Mod(13) Then
                        If X_Mod_Code = "N" Then
                            X_Mod_Code = "MDT"
                            X_Num_Mod = X_Num_Mod + 1
                            X_Mod_Desc = "Cambio Data Time Qso"
                        Else
                            X_Mod_Code += "-MDT"
                            X_Num_Mod = X_Num_Mod + 1
                            X_Mod_Desc = "Modifiche Multiple"
                        End If
                        btn_Sav.Enabled = True
                    End If

                    X_Modif = True
                Else

                    Exit Sub
                End If

            Case 7
                'Rapporto Rtx

                If Trim(lbl_Rs.Text) <> X_Old_Mod(3) Then
                    If X_Mod_Code = "N" Then
                        X_Mod_Code = "MRS"
                        X_Num_Mod = X_Num_Mod + 1
                        X_Mod_Desc = "Cambio Rapporto Rtx"
                    Else
                        X_Mod_Code += "-MRS"
                        X_Num_Mod = X_Num_Mod + 1
                        X_Mod_Desc = "Modifiche Multiple"
                    End If
                    btn_Sav.Enabled = True
                    X_Modif = True
                Else

                    Exit Sub
                End If

            Case 8
                'Modo Operativo

                If Trim(lbl_Mode.Text) <> X_Old_Mod(4) Then
                    If X_Mod_Code = "N" Then
                        X_Mod_Code = "MMO"
                        X_Num_Mod = X_Num_Mod + 1
                        X_Mod_Desc = "Cambio Modo Trasmissione"
                    Else
                        X_Mod_Code += "-MMO"
                        X_Num_Mod = X_Num_Mod + 1
                        X_Mod_Desc = "Modifiche Multiple"
                    End If
                    btn_Sav.Enabled = True
                    X_Modif = True
                Else

                    Exit Sub
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Checks stop at the first match: own callsign gives 1, and the first and second
    ''' multi-operator members give 2 and 3.
    ''' </summary>
    Private Sub Controllo_User()
        Dim wmsg As String = ""

        X_Err_Num = 0
        X_Error = False

        If X_Rice_New = X_Call_Use Then
            X_Error = True
            X_Err_Num = 1

            Exit Sub
        End If
        If X_Rice_New = X_Mult(1) Then
            X_Error = True
            X_Err_Num = 2

            Exit Sub
        End If
        If X_Rice_New = X_Mult(2) Then
            X_Error = True
            X_Err_Num = 3

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Name shorter than two characters gives error 1, and a gender other than "M" or "F" gives
    ''' error 2.
    ''' </summary>
    Private Sub Controllo_Errori()
        X_Error = False
        X_Err_Num = 0

        If txt_Ope_M.TextLength < 2 Then
            X_Error = True
            X_Err_Num = 1

            Exit Sub
        End If

        If txt_Gen.Text = "M" Or txt_Gen.Text = "F" Then

        Else
            X_Error = True
            X_Err_Num = 2

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Any row returned by the enabling query is enough to set X_Error.
    ''' </summary>
    Private Sub Control_Abil()
        X_Error = False
        Call Crea_sSQL(7)
        X_X_Cmd = New SqlCeCommand(sSQL(7), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        Dim dr As SqlCeDataReader

        dr = X_X_Cmd.ExecuteReader

        Do While dr.Read
            X_Error = True
        Loop
        dr.Close()
        X_Con_Dbg.Close()

    End Sub

    ''' <summary>
    ''' Fills the time, province, date, mode and report lists. Hours and minutes are padded to two
    ''' digits: Str(7) is " 7", Trim makes it "7", and the padding makes it "07".
    ''' </summary>
    Private Sub Carica_Cmb()

        Dim dr As SqlCeDataReader

        Dim i As Integer = 0
        Dim wrk As String
        Dim X_Time As String

        Dim wmsg As String = ""

        cmb_Ora.Items.Clear()
        cmb_Time.Items.Clear()
        While i < 24
            wrk = Trim(Str(i))
            If wrk.Length = 1 Then
                wrk = "0" + wrk
            End If
            cmb_Ora.Items.Add(wrk)
            i = i + 1
        End While

        Dim X_h As Integer = 0
        While X_h < 60
            X_Time = Trim(Str(X_h))
            If X_Time.Length = 1 Then

                X_Time = "0" + X_Time
            End If
            cmb_Time.Items.Add(X_Time)

            X_h = X_h + 1
        End While
        wmsg = ""

        Call Crea_sSQL(12)
        X_X_Cmd = New SqlCeCommand(sSQL(12), X_Con_Dbg)
        ' Closes first, so the Open below always starts from a closed connection.
        X_Con_Dbg.Close()
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        dr = X_X_Cmd.ExecuteReader

        ' Provinces come from PROV_ITA sorted by code, leaving out "IE".
        Do While dr.Read
            wmsg = dr("PROV_SIG").ToString

            cmb_Pv_Col.Items.Add(wmsg)
        Loop
        dr.Close()

        X_Con_Dbg.Close()

        ' Only the two dates in X_Date_I are offered. "Select Date" is a placeholder that
        ' btn_Ch_Click tests for.
        cmb_Date.Items.Add(X_Date_I(0))
        cmb_Date.Items.Add(X_Date_I(1))
        cmb_Date.Text = "Select Date"
        cmb_Ora.Text = "00"
        cmb_Time.Text = "00"
        cmb_Mode.Items.Add("Ssb")
        cmb_Mode.Items.Add("AM")
        cmb_Mode.Items.Add("FM")
        cmb_Mode.Text = "Ssb"

        cmb_R.Items.Add("5")
        cmb_R.Items.Add("4")
        cmb_R.Items.Add("3")
        cmb_R.Items.Add("2")
        cmb_R.Items.Add("1")

        cmb_R.Text = "5"

        cmb_S.Items.Add("9")
        cmb_S.Items.Add("8")
        cmb_S.Items.Add("7")
        cmb_S.Items.Add("6")
        cmb_S.Items.Add("5")
        cmb_S.Items.Add("4")
        cmb_S.Items.Add("3")
        cmb_S.Items.Add("2")
        cmb_S.Items.Add("1")
        cmb_S.Items.Add("0")
        cmb_S.Items.Add("9+")
        cmb_S.Items.Add("9+5")
        cmb_S.Items.Add("9+10")
        cmb_S.Items.Add("9+15")
        cmb_S.Items.Add("9+20")
        cmb_S.Items.Add("9+25")
        cmb_S.Items.Add("9+30")
        cmb_S.Items.Add("9+35")
        cmb_S.Items.Add("9+40")
        cmb_S.Items.Add("9+50")
        cmb_S.Items.Add("9+60")

        cmb_S.Text = "9"

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example,
    ''' O'NEIL becomes O''NEIL. Numeric parts bypass this and go through CInt, which throws on empty
    ''' or non-numeric text.
    ''' </summary>
    Private Function Sql_Txt(ByVal X_Val As String) As String
        Return Replace(X_Val, "'", "''")
    End Function

    ''' <summary>
    ''' Writes the SQL for query kind X_Sc into sSQL(X_Sc); the caller then runs it on the right
    ''' connection.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
                sSQL(0) = "SELECT * FROM LOG_ITA WHERE ID_COL = " & CInt(lbl_Mod_Id.Text)
            Case 1
                sSQL(1) = "SELECT * FROM COUNTRY WHERE PREFIX = " & CInt(txt_Pref_M.Text)
            Case 2
                'Annul
                sSQL(2) = "UPDATE LOG_ITA SET COL_ANN = 'Y', "
                sSQL(2) += "DATA_ANN = '" + Sql_Txt(X_Date) + "',"
                sSQL(2) += "COD_MOD = 'ANU',"
                sSQL(2) += "NU_MOD = " & X_Num_Mod & ","
                sSQL(2) += "DESC_MOD = 'Annullato da Utente' "
                sSQL(2) += "WHERE ID_COL = " & CInt(lbl_Mod_Id.Text)
            Case 3
                ' Directory lookup by the full callsign held in X_Rice_New.
                sSQL(3) = "SELECT * FROM DIR_GEN WHERE CALL = '" + Sql_Txt(X_Rice_New) + "' "
            Case 4
                'Coll

                sSQL(4) = "SELECT * FROM LOG_ITA WHERE CALL_COL = '" & Sql_Txt(Trim(txt_Pref_M.Text)) & Sql_Txt(Trim(txt_Club_M.Text)) & Sql_Txt(Trim(txt_Unit.Text)) & "' "
                sSQL(4) += "AND CALL_USER = '" + Sql_Txt(X_Call_Use) + "' "
                sSQL(4) += "AND COL_ANN = 'N' "
                sSQL(4) += "AND ID_COL <> " & CInt(lbl_Mod_Id.Text) & " "
                sSQL(4) += "AND ANNO_LOG = " & X_Anno_Use
            Case 5
                'SavModMq

                sSQL(5) = "UPDATE LOG_ITA SET "
                sSQL(5) += "PROG_RIC = " & CInt(txt_Prog_Rm.Text) & ","
                sSQL(5) += "CALL_COL = '" + Sql_Txt(Trim(txt_Pref_M.Text)) + Sql_Txt(Trim(txt_Club_M.Text)) + Sql_Txt(Trim(txt_Unit.Text)) + "',"
                sSQL(5) += "NOME_OPER = '" + Sql_Txt(Trim(txt_Ope_M.Text)) + "',"
                sSQL(5) += "GEN_OPE = '" + Sql_Txt(Trim(txt_Gen.Text)) + "',"
                sSQL(5) += "COUNTRY_COL = '" + Sql_Txt(Trim(lbl_Coun_L.Text)) + "',"
                sSQL(5) += "DAT_MOD = '" + Sql_Txt(Trim(X_Date)) + "',"
                sSQL(5) += "COD_MOD = '" + Sql_Txt(X_Mod_Code) + "',"
                sSQL(5) += "NU_MOD = " & X_Num_Mod & ","
                If X_Str = True Then
                    ' For stroke calls, PREFIX_COL takes the part before the slash and
                    ' PREFIX_STROKE the part after it. For plain calls, both take the whole prefix
                    ' box.
                    sSQL(5) += "PREFIX_COL = " & CInt(X_Rice_Cou) & ","
                    sSQL(5) += "PREFIX_STROKE = " & CInt(X_Rice_St) & ","
                    sSQL(5) += "STROKE = 'Y',"
                Else
                    sSQL(5) += "PREFIX_COL = " & CInt(txt_Pref_M.Text) & ","
                    sSQL(5) += "PREFIX_STROKE = " & CInt(txt_Pref_M.Text) & ","
                    sSQL(5) += "STROKE = 'N',"
                End If

                sSQL(5) += "CLUB_COL = '" + Sql_Txt(Trim(txt_Club_M.Text)) + "',"
                sSQL(5) += "UNIT_COL = " & CInt(txt_Unit.Text) & ","
                sSQL(5) += "QSO_RST = '" + Sql_Txt(Trim(lbl_Rs.Text)) + "',"
                sSQL(5) += "QSO_MODE = '" + Sql_Txt(Trim(cmb_Mode.Text)) + "',"
                sSQL(5) += "PROV_COL_SIG = '" + Sql_Txt(Trim(cmb_Pv_Col.Text)) + "',"
                sSQL(5) += "REG_COL_SIG = '" + Sql_Txt(Trim(lbl_Reg_Col.Text)) + "',"
                sSQL(5) += "PRI_20 = '" + Sql_Txt(Trim(lbl_Pr_20.Text)) + "',"
                sSQL(5) += "DESC_MOD = '" + Sql_Txt(Trim(X_Mod_Desc)) + "' "
                sSQL(5) += "WHERE ID_COL = " & CInt(lbl_Mod_Id.Text)
            Case 6
                'LoadCalledCounReal

                sSQL(6) = "SELECT * FROM COUNTRY WHERE PREFIX = " & CInt(X_Rice_Cou)
            Case 7
                'ControlAbilit

                sSQL(7) = "SELECT * FROM DIR_GEN WHERE CALL = '" + Sql_Txt(X_Rice_New) + "' "
                sSQL(7) += "AND ABIL_ITA = 'N'"
                sSQL(7) += "AND ABIL_SOSPESA = 'Y'"
            Case 8
                'LoadLogStrok
                sSQL(8) = "SELECT * FROM LOG_ITA WHERE CALL_COL LIKE '%" + Sql_Txt(X_Rice_New) + "' "
                sSQL(8) += "AND CALL_USER = '" + Sql_Txt(X_Call_Use) + "' "
                sSQL(8) += "AND ANNO_LOG =" & X_Anno_Use & " "
                sSQL(8) += "AND NUM_LOG = " & X_N_Log_Use & " "
                sSQL(8) += "AND COL_ANN = 'N' "
            Case 9
                ' Left open after WHERE; Controllo_Country appends the PREFIX condition.
                sSQL(9) = "SELECT * FROM COUNTRY WHERE "
            Case 12
                'Modcmb_Pv_Col
                sSQL(12) = "SELECT * FROM PROV_ITA "
                sSQL(12) += "WHERE PROV_SIG <> 'IE' "
                sSQL(12) += "ORDER BY PROV_SIG"
            Case 13
                'Cmb_Pv_Col_SelectedIndexChanged
                sSQL(13) = "SELECT * FROM PROV_ITA "
                sSQL(13) += "WHERE PROV_SIG = '" + Sql_Txt(cmb_Pv_Col.Text) + "' "

            Case 15
                'LoadNomOpe
                sSQL(15) = "SELECT * FROM NOMI_OPER "
                sSQL(15) += "WHERE NAME = '" + Sql_Txt(Trim(X_Nome)) + "'"

        End Select
    End Sub

    Private Sub Assegna_Img()
        btn_Find.Image = My.Resources.Find_04
        btn_Sav.Image = My.Resources.Save_01
        btn_Clear.Image = My.Resources.del_01
        btn_Annul.Image = My.Resources.Delete_32
        btn_Uscit.Image = My.Resources.Exit_07

    End Sub

    ''' <summary>
    ''' Mode 1 looks up the prefix in X_Rice_St and mode 2 the one in X_Rice_Cou. When several rows
    ''' match, the last PREF_DEL read wins. No row leaves the default "N", so an unknown prefix is
    ''' not treated as deleted.
    ''' </summary>
    Private Sub Controllo_Country(ByVal X_Sc As Integer)
        Dim wmsg As String = "N"

        Dim y As Integer
        Dim dr As SqlCeDataReader

        Call Crea_sSQL(9)
        Select Case X_Sc
            Case 1
                sSQL(9) += "PREFIX = " & CInt(X_Rice_St)
            Case 2
                sSQL(9) += "PREFIX = " & CInt(X_Rice_Cou)
        End Select
        X_Country_Del = False
        X_X_Cmd = New SqlCeCommand(sSQL(9), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        dr = X_X_Cmd.ExecuteReader

        Do While dr.Read
            wmsg = dr("PREF_DEL").ToString
        Loop
        dr.Close()
        X_Con_Dbg.Close()

        If wmsg = "Y" Then
            X_Country_Del = True
        End If
    End Sub


    ''' <summary>
    ''' X_Error starts True and any matching row clears it, so it ends True only when the callsign
    ''' is not in the directory. With several rows, the last one fills X_Qso_S and X_Qso_N.
    ''' </summary>
    Private Sub legge_Dir()
        Dim y As Integer
        Dim dr As SqlCeDataReader

        Call Crea_sSQL(3)
        X_Error = True
        X_X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        dr = X_X_Cmd.ExecuteReader

        Do While dr.Read
            X_Qso_S(0) = dr("CALL").ToString
            X_Qso_S(1) = dr("CLUB").ToString
            X_Qso_N(0) = CInt(dr("PREFIX").ToString)
            X_Qso_N(1) = CInt(dr("UNIT").ToString)
            X_Qso_S(2) = dr("OPER").ToString
            X_Qso_S(3) = dr("M_F").ToString
            X_Qso_S(4) = dr("PROV_RTX_SIG_IT").ToString
            X_Qso_S(5) = dr("REG_RTX_SIG_IT").ToString
            X_Qso_S(6) = dr("COUNTRY_RTX_IT").ToString
            X_Qso_S(7) = dr("ABIL_ITA").ToString
            X_Qso_S(8) = dr("ABIL_SOSPESA").ToString
            X_Qso_S(9) = dr("PRIMI_20_ITA").ToString
            X_Error = False
        Loop
        dr.Close()
        X_Con_Dbg.Close()
    End Sub
    ''' <summary>
    ''' X_Error ends True when any active log entry matches. The warning built from resource strings
    ''' 18 to 20 shows the progressive numbers of the last match, and the caller makes the label
    ''' visible.
    ''' </summary>
    Private Sub Legge_Log()
        Dim y As Integer
        Dim dr As SqlCeDataReader

        Dim wrkPr_inv As String = ""
        Dim wrkPr_Rm As String = ""
        Dim wmsg As String
        Dim wrk_Avvi As String

        X_Error = False
        Call Crea_sSQL(8)
        X_X_Cmd = New SqlCeCommand(sSQL(8), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        dr = X_X_Cmd.ExecuteReader

        Do While dr.Read
            X_Error = True

            wrkPr_inv = dr("PROG_INV").ToString
            wrkPr_Rm = dr("PROG_RIC").ToString
            wmsg = dr("NOME_OPER").ToString
        Loop
        dr.Close()
        X_Con_Ita.Close()
        If X_Error = True Then
            wrk_Avvi = My.Resources.ResourceManager.GetString("String" & Trim(Str(18))) + " " & wrkPr_inv & "-" & wrkPr_Rm & vbCr
            wrk_Avvi += My.Resources.ResourceManager.GetString("String" & Trim(Str(19))) & vbCr
            wrk_Avvi += My.Resources.ResourceManager.GetString("String" & Trim(Str(20))) & vbCr
            frm_Log_Ita.lbl_Avvi.Text = wrk_Avvi
            frm_Log_Ita.lbl_Avvi.BackColor = Color.Yellow
            frm_Log_Ita.lbl_Avvi.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Stroke calls get fixed province "IE" and region "ITE", and the country label is left as it
    ''' is. Plain calls take province, region and country from the directory row.
    ''' </summary>
    Private Sub Assegna_dati()
        txt_Ope_M.Text = X_Qso_S(2)
        txt_Gen.Text = X_Qso_S(3)
        If X_Str = True Then
            cmb_Pv_Col.Text = "IE"
            lbl_Reg_Col.Text = "ITE"
        Else
            cmb_Pv_Col.Text = X_Qso_S(4)
            lbl_Reg_Col.Text = X_Qso_S(5)
            lbl_Coun_L.Text = X_Qso_S(6)
        End If
        lbl_Pr_20.Text = X_Qso_S(9)
    End Sub
    ''' <summary>
    ''' Reads country data for the part before the slash, reapplying Assegna_dati for each row
    ''' found.
    ''' </summary>
    Private Sub Legge_Country_S()
        Dim y As Integer
        Dim dr As SqlCeDataReader

        Call Crea_sSQL(6)
        X_Error = True
        X_X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        dr = X_X_Cmd.ExecuteReader

        Do While dr.Read
            X_Qso_S(6) = dr("COUNTRY_NAME").ToString
            X_Qso_S(26) = dr("CQ_ZON_DEF").ToString
            X_Qso_S(27) = dr("CONT_AT").ToString
            X_Qso_S(28) = dr("DESC_CON").ToString
            Call Assegna_dati()

        Loop
        dr.Close()
        X_Con_Dbg.Close()
    End Sub

    ''' <summary>
    ''' Fills in a missing country name and writes it to the log row at once, outside the Save path.
    ''' </summary>
    Private Sub Legge_Country()
        Dim y As Integer
        Dim dr As SqlCeDataReader
        Dim wrk As String

        Call Crea_sSQL(6)
        X_Error = True
        X_X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        dr = X_X_Cmd.ExecuteReader

        Do While dr.Read
            X_Old_Mod(14) = dr("COUNTRY_NAME").ToString
        Loop
        dr.Close()
        lbl_Coun_L.Text = X_Old_Mod(14)

        X_Con_Dbg.Close()

        wrk = "UPDATE LOG_ITA SET COUNTRY_COL = '" & Sql_Txt(X_Old_Mod(14)) & "' WHERE ID_COL = " & CInt(lbl_Mod_Id.Text)
        X_X_Cmd = New SqlCeCommand(wrk, X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
    End Sub
    ''' <summary>
    ''' Reads the row by id into the controls and the snapshot. Each snapshot slot is written before
    ''' its control, so a change handler fired by that assignment finds equal values and records
    ''' nothing. With no matching row the controls keep their previous contents.
    ''' </summary>
    Public Sub Carica_Dati()
        Dim y As Integer
        Dim dr As SqlCeDataReader
        Dim wmsg As String = ""
        Dim wrk As String

        Call Crea_sSQL(0)
        X_X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        dr = X_X_Cmd.ExecuteReader

        Do While dr.Read
            lbl_Prog_I.Text = dr("PROG_INV").ToString
            X_Old_Mod(0) = dr("PROG_RIC").ToString
            txt_Prog_Rm.Text = dr("PROG_RIC").ToString

            X_Old_Mod(16) = dr("CALL_COL").ToString
            lbl_Call_M.Text = dr("CALL_COL").ToString

            X_Old_Mod(1) = dr("NOME_OPER").ToString
            txt_Ope_M.Text = dr("NOME_OPER").ToString

            X_Old_Mod(2) = dr("GEN_OPE").ToString
            txt_Gen.Text = dr("GEN_OPE").ToString

            X_Old_Mod(3) = dr("QSO_RST").ToString
            wmsg = dr("QSO_RST").ToString

            X_Old_Mod(4) = dr("QSO_MODE").ToString
            lbl_Mode.Text = dr("QSO_MODE").ToString

            X_Old_Mod(5) = dr("QSO_BAND").ToString
            lbl_Band.Text = dr("QSO_BAND").ToString

            X_Old_Mod(6) = dr("AT_CONT").ToString

            X_Old_Mod(7) = dr("PROV_COL_SIG").ToString
            cmb_Pv_Col.Text = dr("PROV_COL_SIG").ToString

            X_Old_Mod(8) = dr("REG_COL_SIG").ToString
            lbl_Reg_Col.Text = dr("REG_COL_SIG").ToString

            lbl_Str_M.Text = dr("STROKE").ToString
            If lbl_Str_M.Text = "N" Then
                X_Str = False
                txt_Pref_M.Text = dr("PREFIX_COL").ToString
                X_Old_Mod(9) = dr("PREFIX_COL").ToString

            Else
                ' Stroke rows show and snapshot the prefix as "col/stroke", which
                ' txt_Pref_M_TextChanged then recognises by the slash.
                X_Str = True
                txt_Pref_M.Text = dr("PREFIX_COL").ToString & "/" & dr("PREFIX_STROKE").ToString
                X_Old_Mod(9) = dr("PREFIX_COL").ToString & "/" & dr("PREFIX_STROKE").ToString
            End If

            X_Old_Mod(10) = dr("CLUB_COL").ToString
            txt_Club_M.Text = dr("CLUB_COL").ToString

            X_Old_Mod(11) = dr("UNIT_COL").ToString
            txt_Unit.Text = dr("UNIT_COL").ToString

            X_Old_Mod(12) = dr("DATA_COL").ToString
            X_Old_Mod(13) = dr("TIME_COL").ToString

            lbl_Data.Text = dr("DATA_COL").ToString & " " & dr("TIME_COL").ToString

            X_Old_Mod(14) = dr("COUNTRY_COL").ToString
            lbl_Coun_L.Text = dr("COUNTRY_COL").ToString

            X_Old_Mod(15) = dr("AT_NOAT").ToString

            X_Num_Mod = CInt(dr("NU_MOD").ToString)
            lbl_Mod.Text = dr("NU_MOD").ToString

            X_Mod_Code = dr("COD_MOD").ToString

            X_Mod_Desc = dr("DESC_MOD").ToString

            lbl_Pr_20.Text = dr("PRI_20").ToString

            lbl_Ann.Text = dr("COL_ANN").ToString


        Loop
        dr.Close()

        X_Con_Ita.Close()
        ' A blank stored country is looked up from the prefix box and saved immediately.
        If Trim(X_Old_Mod(14)) = "" Then

            X_Rice_Cou = txt_Pref_M.Text
            Call Legge_Country()


        End If
        ' The stored report is split into its first character and the rest; "59+10" gives "5" and
        ' "9+10". QSO_RST must hold at least one character, because Substring(0, 1) throws on an
        ' empty value.
        lbl_Rs.Text = wmsg
        Dim lun As Integer = Len(Trim(wmsg)) - 1
        Dim wrk1 As String = wmsg.Substring(0, 1)
        Dim wrk2 As String = wmsg.Substring(1, lun)
        cmb_R.Text = wrk1
        cmb_S.Text = wrk2
    End Sub


    ''' <summary>
    ''' Runs the full UPDATE built by Crea_sSQL(5) on the log connection.
    ''' </summary>
    Private Sub Salva_Dati_M()

        Call Crea_sSQL(5)
        X_X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Ita)

        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        X_X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()


    End Sub



    ''' <summary>
    ''' Only capital A to Z is accepted, so lowercase letters are rejected. Each accepted letter
    ''' clears the box first, so typing selects by a single leading letter.
    ''' </summary>
    Private Sub cmb_Pv_Col_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmb_Pv_Col.KeyPress
        Dim wkey As Short = Asc(e.KeyChar)
        If wkey > 64 And wkey < 91 Then
            e.KeyChar = Chr(wkey)
            cmb_Pv_Col.Text = ""
        Else
            wkey = 0
            e.KeyChar = Chr(wkey)

        End If
    End Sub

    ''' <summary>
    ''' Looks up the chosen province to fill the region and country labels, then records a province
    ''' change if it differs from the snapshot.
    ''' </summary>
    Private Sub cmb_Pv_Col_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Pv_Col.SelectedIndexChanged
        Dim dr As SqlCeDataReader

        Call Crea_sSQL(13)
        X_X_Cmd = New SqlCeCommand(sSQL(13), X_Con_Dbg)
        X_Con_Dbg.Close()

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()

        End If

        dr = X_X_Cmd.ExecuteReader

        Do While dr.Read
            lbl_Reg_Col.Text = dr("REG_SIG").ToString
            lbl_Coun_L.Text = dr("COUNTRY").ToString
        Loop
        dr.Close()
        X_Con_Dbg.Close()

        Call Controllo_Modifiche(5)


    End Sub

    ''' <summary>
    ''' Upper-cases input. Accepts letters, six accented capital codes, and space, period or
    ''' apostrophe once the box has text. Enter with text moves focus to the gender box.
    ''' </summary>
    Private Sub txt_Ope_M_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Ope_M.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim wkey As Short = Asc(e.KeyChar)
        If wkey = 8 And txt_Ope_M.TextLength > 0 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 13 And txt_Ope_M.TextLength > 0 Then
            txt_Gen.Focus()
        ElseIf wkey = 32 And txt_Ope_M.TextLength > 0 Then
            If X_Last_chr = Chr(wkey) Then
                wkey = 0
            End If
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 46 And txt_Ope_M.TextLength > 0 Then
            If X_Last_chr = Chr(wkey) Then
                wkey = 0
            End If
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 39 And txt_Ope_M.TextLength > 0 Then
            If X_Last_chr = Chr(wkey) Then
                wkey = 0
            End If
            e.KeyChar = Chr(wkey)
        ElseIf wkey > 64 And wkey < 91 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 200 Or wkey = 201 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 192 Or wkey = 204 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 210 Or wkey = 217 Then
            e.KeyChar = Chr(wkey)
        Else
            wkey = 0
            e.KeyChar = Chr(wkey)
        End If
    End Sub

    Private Sub txt_Ope_M_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Ope_M.TextChanged
        ' An empty name is never recorded as a change.
        If txt_Ope_M.TextLength > 0 Then

            Call Controllo_Modifiche(3)
        End If
    End Sub

    ''' <summary>
    ''' Only "F" or "M" is accepted. Each accepted letter clears the box first, so it always holds a
    ''' single letter. Enter with text moves focus to the province box.
    ''' </summary>
    Private Sub txt_Gen_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Gen.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim wkey As Short = Asc(e.KeyChar)
        If wkey = 8 And txt_Gen.TextLength > 0 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 13 And txt_Gen.TextLength > 0 Then
            wkey = 0
            cmb_Pv_Col.Focus()
        ElseIf wkey = 70 Or wkey = 77 Then
            txt_Gen.Text = ""
            e.KeyChar = Chr(wkey)
        Else
            wkey = 0
            e.KeyChar = Chr(wkey)
        End If
    End Sub

    Private Sub txt_Gen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Gen.TextChanged
        If txt_Gen.TextLength > 0 Then

            Call Controllo_Modifiche(4)

        End If
    End Sub

    ''' <summary>
    ''' Digits with no leading zero. One slash is allowed after the first character, and a backslash
    ''' is turned into a slash; both set X_Stroke. A letter typed after some digits is moved into
    ''' the club box, which gets focus, so the user can type the callsign in one go.
    ''' </summary>
    Private Sub txt_Pref_M_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Pref_M.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X As String
        Dim wkey As Short = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Pref_M.TextLength = 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 13 And txt_Pref_M.TextLength > 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
            txt_Club_M.Focus()
        ElseIf wkey = 13 And txt_Pref_M.TextLength = 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 8 And txt_Pref_M.TextLength > 0 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 47 And txt_Pref_M.TextLength > 0 And X_Stroke = False Then
            X_Stroke = True
            e.KeyChar = Chr(wkey)
        ElseIf wkey = 92 And txt_Pref_M.TextLength > 0 And X_Stroke = False Then
            X_Stroke = True
            wkey = 47
            e.KeyChar = Chr(wkey)
        ElseIf wkey > 47 And wkey < 58 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey > 64 And wkey < 91 Then
            If txt_Pref_M.TextLength > 0 Then
                X = Chr(wkey)
                wkey = 0
                e.KeyChar = Chr(wkey)
                txt_Club_M.Text = X
                txt_Club_M.Focus()
            Else
                wkey = 0
                e.KeyChar = Chr(wkey)
            End If
        Else
            wkey = 0
            e.KeyChar = Chr(wkey)
        End If
    End Sub

    Private Sub txt_Pref_M_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Pref_M.TextChanged
        ' X_Stroke follows the presence of "/" in the text, so deleting the slash turns stroke
        ' handling off again.
        If txt_Pref_M.TextLength = 0 Then

            Exit Sub
        End If
        Dim wrk As String = ""
        Dim pos As Integer

        wrk = Trim(txt_Pref_M.Text)
        If InStr(wrk, "/") Then
            X_Stroke = True
        Else
            X_Stroke = False
        End If
        wrk = Trim(txt_Pref_M.Text)
        If X_Stroke = False Then
            X_Rice_New = Trim(txt_Pref_M.Text) & Trim(txt_Club_M.Text) & Trim(txt_Unit.Text)
            X_Rice_St = Trim(txt_Pref_M.Text)
            ' Shows the image stored in the resources under "_" plus the prefix; ResourceManager
            ' returns Nothing when no such entry exists.
            frm_Log_Ita.pic_Coll.Image = My.Resources.ResourceManager.GetObject("_" & wrk)

        Else
            X_Rice_St = Trim(txt_Pref_M.Text)
            pos = InStr(1, X_Rice_St, "/", CompareMethod.Text)
            X_Rice_St = X_Rice_St.Substring(pos, Len(X_Rice_St) - pos)


            X_Rice_New = X_Rice_St & Trim(txt_Club_M.Text) & Trim(txt_Unit.Text)


        End If
    End Sub

    ''' <summary>
    ''' Upper-cases input. Enter with text moves focus to the unit box. Letters are accepted, and a
    ''' digit from 1 to 9 typed after some letters replaces the unit box text and moves focus there.
    ''' Zero and all other keys are refused.
    ''' </summary>
    Private Sub txt_Club_M_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Club_M.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X As String
        Dim wkey As Short = Asc(e.KeyChar)
        If wkey = 13 And txt_Club_M.TextLength = 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
        End If
        If wkey = 13 And txt_Club_M.TextLength > 0 Then
            wkey = 0
            e.KeyChar = Chr(wkey)
            txt_Unit.Focus()
        End If

        If wkey = 8 And txt_Club_M.TextLength > 0 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey > 64 And wkey < 91 Then
            e.KeyChar = Chr(wkey)
        ElseIf wkey > 48 And wkey < 58 Then
            If txt_Club_M.TextLength > 0 Then
                X = Chr(wkey)
                wkey = 0
                txt_Unit.Text = X
                txt_Unit.Focus()
                e.KeyChar = Chr(wkey)
            Else
                wkey = 0
                e.KeyChar = Chr(wkey)
            End If
        Else
            wkey = 0
            e.KeyChar = Chr(wkey)
        End If
    End Sub

    Private Sub txt_Club_M_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Club_M.TextChanged

    End Sub

End Class
