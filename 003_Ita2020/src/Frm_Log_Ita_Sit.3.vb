' Drives a logging form where a contact is typed as prefix, club and unit, looked up and checked,
' then saved to a SQL Server CE database, or picked from the grid to be shown, edited or deleted.
' btn_Find_Click builds the call from the three boxes and runs a chain of checks that report
' through the shared X_Error and X_Err_Num flags, stopping at the first failure with a message in
' lbl_Avvi. btn_Sav_Click either stores the annulment armed by btn_Del_Click or saves a new
' contact, then reloads score, grids and counters in a fixed order and calls btn_Clear_Click to
' reset fields and flags. Grid clicks copy the selected row into X_Row, which the delete and
' modify buttons rely on.
Partial Public Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the trimmed prefix, and in stroke mode only the text after the slash;
    ''' btn_Inserim_Click passes it to the insert form.
    ''' </summary>
    Dim X_Rice_St As String
    ''' <summary>
    ''' Shared command object, rebuilt before each use by the duplicate delete and Carica_Punti.
    ''' </summary>
    Dim X_Cmd As SqlServerCe.SqlCeCommand
    ''' <summary>
    ''' When True, btn_Sav_Click skips the empty-field checks and Controllo_Errori; each normal save
    ''' sets it back to False.
    ''' </summary>
    Dim X_Line_Empty As Boolean
    ''' <summary>
    ''' Set when Legge_Log reports an error during a lookup; the next save first runs statement 16
    ''' and clears it, and btn_Clear_Click also clears it.
    ''' </summary>
    Dim X_Dupe As Boolean
    ''' <summary>
    ''' Zeroed before each lookup; its value after the checks is shown in Lbl_Scc.
    ''' </summary>
    Dim X_Point_Qso As Integer
    Dim X_Mod_Log As Boolean
    ''' <summary>
    ''' Armed by btn_Del_Click so the next Save stores the annulment instead of a new contact; Save
    ''' and Clear both reset it.
    ''' </summary>
    Dim X_Annul As Boolean
    ''' <summary>
    ''' Chooses which message is shown when X_Error is set; zeroed before each lookup and by Clear.
    ''' </summary>
    Dim X_Err_Num As Integer

    Private Sub dgv_Log_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Log.CellClick

        ' With no rows CurrentRow would be Nothing, so nothing is copied.
        If dgv_Log.RowCount < 1 Then Exit Sub

        lbl_Avvi.Visible = False
        Dim x As Integer

        ' Copies all 18 cells of the selected row into X_Row(0) to X_Row(17).
        For x = 0 To 17
            X_Row(x) = dgv_Log.CurrentRow.Cells(x).Value.ToString()
        Next

        ' Column 0 is compared numerically with the row count, so Delete is offered only for the
        ' row whose number equals the count, e.g. the row holding 12 when the grid has 12 rows.
        If X_Row(0) = dgv_Log.RowCount Then
            btn_Del.Visible = True
        Else
            btn_Del.Visible = False
        End If

        btn_Mod.Enabled = True
        X_Mod_Log = True

        Dim X_Str As String
        Dim T_Ct As Integer
        X_Str = ""
        T_Ct = 0

        ' The picture key is "_" plus the text before the first slash, e.g. "15/ABC" gives "_15".
        If InStr(X_Row(2), "/") <> 0 Then
            ' InStr is 1-based, so subtracting 1 gives the length of the text before the slash.
            T_Ct = InStr(X_Row(2), "/", CompareMethod.Text) - 1
            X_Str = "_" & X_Row(2).Substring(0, T_Ct)
            pic_Coll.Image = My.Resources.Resources.ResourceManager.GetObject(X_Str)
        Else
            ' Without a slash the key takes the leading digits up to the first non-digit, e.g.
            ' "1AT5" gives "_1"; a call starting with a letter gives just "_".
            For W_Ct As Integer = 0 To Len(X_Row(2)) - 1
                Dim X_Car As String = X_Row(2).Substring(W_Ct, 1)
                ' ASCII codes 48 to 57 are the characters 0 to 9.
                If Asc(X_Car) > 47 And Asc(X_Car) < 58 Then
                    X_Str &= X_Car
                Else
                    Exit For
                End If
            Next
            X_Str = "_" & X_Str
            pic_Coll.Image = My.Resources.Resources.ResourceManager.GetObject(X_Str)
        End If

        ' A row with "Y" in column 13 only shows a message and returns before the edit layout
        ' below is applied.
        If X_Row(13) = "Y" Then
            lbl_Avvi.Visible = True
            ' Str puts a leading space before a positive number and Trim removes it, so with
            ' X_Lang_V = 0 the key is "String64"; the language offset picks the variant.
            lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(64 + X_Lang_V)))
            Exit Sub
        End If

        lbl_Avvi.Visible = False
        lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(5 + X_Lang_V)))
        lbl_Prog_I.Visible = False
        lbl_Prog_Mod.Visible = True
        btn_Find.Enabled = False

        ' Switches to display mode: the call appears as a label and lookup, RST, mode and date
        ' buttons are disabled, leaving only Modify or Delete for the chosen row.
        lbl_Call_M.Visible = True
        txt_Prefix.Visible = False
        txt_Club.Visible = False
        txt_Unit.Visible = False
        btn_Rst.Enabled = False
        btn_Mode.Enabled = False
        btn_Cambia_Data.Enabled = False

        ' Columns 5, 6 and 7 fill the province, region and country labels, so label order differs
        ' from column order.
        lbl_Prog_Mod.Text = X_Row(0)
        txt_Prog_R.Text = X_Row(1)
        lbl_Call_M.Text = X_Row(2)
        lbl_Oper_L.Text = X_Row(3)
        lbl_Gen.Text = X_Row(4)
        lbl_Coun_L.Text = X_Row(7)
        lbl_Pv_Col.Text = X_Row(5)
        lbl_Reg_Col.Text = X_Row(6)
        lbl_Rs.Text = X_Row(8)

    End Sub

    Private Sub dgv_Log_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Log.CellContentClick

    End Sub

    ''' <summary>
    ''' Toggles between the read-only lbl_Rs and the two combo boxes for editing the value.
    ''' </summary>
    Private Sub btn_Rst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Rst.Click

        If lbl_Rs.Visible = True Then
            lbl_Rs.Visible = False
            cmb_R.Visible = True
            cmb_S.Visible = True
            Exit Sub
        End If
        lbl_Rs.Visible = True
        cmb_R.Visible = False
        cmb_S.Visible = False

    End Sub

    ''' <summary>
    ''' Toggles between the mode label and its combo box the same way.
    ''' </summary>
    Private Sub btn_Mode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Mode.Click

        If cmb_Mode.Visible = False Then
            lbl_Mode.Visible = False
            cmb_Mode.Visible = True
            Exit Sub
        End If
        lbl_Mode.Visible = True
        cmb_Mode.Visible = False

    End Sub

    ''' <summary>
    ''' Opening the date panel stops the main clock and disables Save until btn_Ch_Click closes it;
    ''' pressing again closes it and restarts the clock.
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

    Public Sub btn_Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find.Click

        Dim w_Pref As String
        ' Prefix, club and unit are all required; focus goes to the first empty one.
        If Trim(txt_Prefix.Text) = "" Then
            txt_Prefix.Focus()
            Exit Sub
        End If
        If txt_Club.Text = "" Then
            txt_Club.Focus()
            Exit Sub
        End If
        If txt_Unit.Text = "" Then
            txt_Unit.Focus()
            Exit Sub
        End If
        lbl_Avvi.Text = ""
        lbl_Avvi.Visible = False
        w_Pref = Trim(txt_Prefix.Text)
        ' The prefix is known non-empty here, so taking its last character is in range; a trailing
        ' slash means the prefix is unfinished, so the caret is placed at its end.
        If w_Pref.Substring(Len(w_Pref) - 1, 1) = "/" Then
            txt_Prefix.SelectionStart = txt_Prefix.TextLength
            txt_Prefix.SelectionLength = 0
            txt_Prefix.Focus()
            Exit Sub
        End If

        ' Without stroke the logged call is the three parts joined and the country key is the
        ' prefix.
        If X_Stroke = False Then
            X_Rice_New = Trim(txt_Prefix.Text) & Trim(txt_Club.Text) & Trim(txt_Unit.Text)
            X_Rice_Cou = Trim(txt_Prefix.Text)
            X_Call_Log = X_Rice_New
        Else
            X_Rice_St = Trim(txt_Prefix.Text)
            Dim X_P2 As Integer = InStr(1, X_Rice_St, "/", CompareMethod.Text)
            ' Length of the text after the slash: for "A/B", X_P2 is 2 and X_P1 is 3 - 2 = 1, so
            ' the country key is "A" and X_Rice_St becomes "B".
            Dim X_P1 As Integer = Trim(Len(X_Rice_St) - (X_P2))
            X_Rice_Cou = X_Rice_St.Substring(0, (X_P2 - 1))
            ' These prefixes are refused before the slash in stroke mode.
            If X_Rice_Cou = "1" _
                Or X_Rice_Cou = "15" _
                Or X_Rice_Cou = "36" _
                Or X_Rice_Cou = "138" _
                Or X_Rice_Cou = "165" Then
                lbl_Avvi.Visible = True
                lbl_Avvi.Text = "Combinazione Stroke Non Ammessa"
                txt_Prefix.Focus()
                Exit Sub
            End If
            X_Rice_St = X_Rice_St.Substring((X_P2), X_P1)
            X_Rice_New = X_Rice_St & Trim(txt_Club.Text) & Trim(txt_Unit.Text)
            ' The logged call keeps the full prefix with its slash, while X_Rice_New drops the
            ' part before it.
            X_Call_Log = (Trim(txt_Prefix.Text)) & Trim(txt_Club.Text) & (Trim(txt_Unit.Text))
        End If

        ' Shared result flags are reset so each check starts clean.
        X_Point_Qso = 0
        X_Error = False
        X_Err_Num = 0

        Controllo_User()
        If X_Error = True Then
            ' Codes 2 and 3 show the same text; every code stops the lookup.
            Select Case X_Err_Num
                Case 1
                    lbl_Avvi.Text = "Non puoi mettere a Log il Tuo Nominativo"
                    lbl_Avvi.Visible = True
                Case 2
                    lbl_Avvi.Text = "Non puoi mettere a Log il Tuo Nominativo o di uno dei componenti la Multi"
                    lbl_Avvi.Visible = True
                Case 3
                    lbl_Avvi.Text = "Non puoi mettere a Log il Tuo Nominativo o di uno dei componenti la Multi"
                    lbl_Avvi.Visible = True
            End Select
            Exit Sub
        End If

        ' The country check runs for case 1 and then case 2; if either raises X_Country_Del the
        ' lookup stops with focus on Clear.
        Controllo_Country(1)
        If X_Country_Del = True Then
            lbl_Avvi.Visible = True
            lbl_Avvi.Text = "COUNTRY DELETED - IMPOSSIBILE CONTINUARE" & vbCr & "Premi Clear per Continuare"
            btn_Clear.Focus()
            Exit Sub
        End If

        Controllo_Country(2)
        If X_Country_Del = True Then
            lbl_Avvi.Visible = True
            lbl_Avvi.Text = "COUNTRY DELETED - IMPOSSIBILE CONTINUARE" & vbCr & "Premi Clear per Continuare"
            btn_Clear.Focus()
            Exit Sub
        End If

        ' X_Error False after legge_Dir leads to locking the call and filling the fields; True
        ' switches to insert mode with Add and Insert shown and Save hidden.
        legge_Dir()

        If X_Error = False Then
            btn_Find.Enabled = False
            lbl_Call_M.Text = txt_Prefix.Text & txt_Club.Text & txt_Unit.Text
            lbl_Call_M.Visible = True
            txt_Prefix.Visible = False
            txt_Club.Visible = False
            txt_Unit.Visible = False
            Assegna_dati()
            btn_Sav.Enabled = True
            txt_Prog_R.Enabled = True
            txt_Prog_R.Focus()
        Else
            X_Insert = True
            btn_Agg.Visible = True
            btn_Sav.Visible = False
            btn_Inserim.Visible = True
            txt_Prefix.Enabled = False
            txt_Club.Enabled = False
            txt_Unit.Enabled = False
            btn_Mod.Enabled = False
            btn_Find.Enabled = False

            lbl_Avvi.Visible = True
            lbl_Avvi.Text = _
                My.Resources.Resources.ResourceManager.GetString("String" _
                                                       & Trim(Str(22 _
                                                                 ))) _
                & vbCr _
                & "Attenzione Puoi Inserire Solo Stazioni previste dal regolamento od Italiani all'estero"

            Exit Sub

        End If

        ' A contest failure also turns the message yellow on red and disables both Save and the
        ' received number.
        Controllo_Abilitazioni_Contest()
        If X_Error = True Then
            lbl_Avvi.Visible = True
            lbl_Avvi.BackColor = Color.Yellow
            lbl_Avvi.ForeColor = Color.Red

            lbl_Avvi.Text = _
                "A Questo Contest Possono Partecipare solo Stazioni Italiane od Italiane all'Estero"

            btn_Sav.Enabled = False
            txt_Prog_R.Enabled = False
            btn_Clear.Focus()
            Exit Sub

        Else
            Control_Abil()

            If X_Error = True Then
                lbl_Avvi.Text = "Quest Call non è un Italiano All'estero"
                lbl_Avvi.Visible = True
                btn_Sav.Enabled = False
                txt_Prog_R.Enabled = False
                Exit Sub
            End If

            ' A Legge_Log error marks the contact as a duplicate; Save stays enabled from the step
            ' above, so saving first runs the duplicate statement.
            Legge_Log()

            If X_Error = True Then
                X_Dupe = True
                lbl_Avvi.Visible = True
                txt_Prog_R.Enabled = False
                btn_Clear.Focus()
                Exit Sub
            End If

        End If

        ' Reached only after every check passed.
        txt_Prog_R.Enabled = True
        Controllo_News()

        Lbl_Scc.Text = Trim(Str(X_Point_Qso))

        txt_Prog_R.Focus()

    End Sub

    Public Sub btn_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav.Click

        ' The annul branch saves, refreshes and clears, then still falls through to the full
        ' reload below, so Show_Data and btn_Clear_Click run twice.
        If X_Annul = True Then
            Salva_Ann_Qso()
            X_Annul = False
            btn_Del.Visible = False
            lbl_Avvi.Visible = False
            Show_Data()
            btn_Clear_Click(sender, e)
        Else

            If X_Line_Empty = False Then

                ' Focus goes to prefix first, then unit, whichever is empty.
                If txt_Prefix.TextLength = 0 Or txt_Unit.TextLength = 0 Then
                    If txt_Prefix.TextLength = 0 Then
                        txt_Prefix.Focus()
                        Exit Sub
                    End If
                    If txt_Unit.TextLength = 0 Then
                        txt_Unit.Focus()
                        Exit Sub
                    End If
                End If

                Controllo_Errori()

                If X_Error = True Then
                    ' Code 1 sends focus to the received number; codes 2 to 4 offer the insert
                    ' button with X_Modif True and X_Anag 1. Code 3 uses "String17" and code 4
                    ' uses "String16".
                    Select Case X_Err_Num
                        Case 1
                            lbl_Avvi.Text = _
                                My.Resources.Resources.ResourceManager.GetString("String" _
                                                                       & Trim(Str(14 _
                                                                                 )))
                            lbl_Avvi.Visible = True
                            txt_Prog_R.Focus()
                            Exit Sub
                        Case 2
                            lbl_Avvi.Text = _
                                My.Resources.Resources.ResourceManager.GetString("String" _
                                                                       & Trim(Str(15 _
                                                                                 )))
                            lbl_Avvi.Visible = True
                            btn_Inserim.Visible = True
                            X_Modif = True
                            X_Anag = 1
                            Exit Sub
                        Case 3
                            lbl_Avvi.Text = _
                                My.Resources.Resources.ResourceManager.GetString("String" _
                                                                       & Trim(Str(17 _
                                                                                 )))
                            lbl_Avvi.Visible = True
                            btn_Inserim.Visible = True
                            X_Modif = True
                            X_Anag = 1
                            Exit Sub
                        Case 4
                            lbl_Avvi.Text = _
                                My.Resources.Resources.ResourceManager.GetString("String" _
                                                                       & Trim(Str(16 _
                                                                                 )))
                            lbl_Avvi.Visible = True
                            btn_Inserim.Visible = True
                            X_Modif = True
                            X_Anag = 1
                            Exit Sub
                    End Select
                End If
            End If

            If X_Dupe = True Then
                Crea_sSQL(16)
                X_Cmd = New SqlServerCe.SqlCeCommand(sSQL(16), X_Con_Ita)
                ' The connection is opened only if closed and closed right after the statement.
                If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
                X_Cmd.ExecuteNonQuery()
                X_Con_Ita.Close()
                X_Dupe = False
            End If

            ' Assegna_Insert runs before Salva_Qso; X_Backup is then set after the save.
            Assegna_Insert()
            X_Line_Empty = False
            Salva_Qso()
            X_Backup = True
        End If

        ' Carica_Punti runs first in this reload sequence, before Calcolo_Score; the other steps
        ' match btn_Mod_Click.
        tst_Score.ForeColor = Color.Red
        Carica_Punti()
        Calcolo_Score()
        Carica_20_C()
        Carica_dgvc()
        Carica_dgv()
        Carica_Cou()
        Agg_Db_Use()
        Conta_P20()
        Show_Data()
        btn_Clear_Click(sender, e)

    End Sub

    Public Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click

        ' Entry restarts from the preset prefix "1" and club "AT".
        txt_Prefix.Text = "1"
        txt_Club.Text = "AT"
        txt_Unit.Text = ""
        txt_Prog_R.Text = ""
        lbl_Oper_L.Text = ""
        lbl_Gen.Text = ""
        lbl_Pv_Col.Text = ""
        lbl_Reg_Col.Text = ""
        lbl_Coun_L.Text = ""
        lbl_Call_M.Text = ""
        lbl_Prog_Mod.Text = ""
        Lbl_Scc.Text = ""
        lbl_Call_M.Visible = False
        txt_Prefix.Enabled = True
        txt_Club.Enabled = True
        txt_Unit.Enabled = True
        txt_Prefix.Visible = True
        txt_Club.Visible = True
        txt_Unit.Visible = True
        lbl_Avvi.Visible = False
        lbl_Prog_Mod.Visible = False
        lbl_Prog_I.Visible = True
        dgv_Log.ClearSelection()
        txt_Prog_R.Enabled = False
        btn_Find.Enabled = True
        btn_Mod.Enabled = False
        dgv_Log.Enabled = True
        If pan_Time.Visible = True Then pan_Time.Visible = False
        btn_Inserim.Visible = False
        btn_Agg.Visible = False
        btn_Del.Visible = False
        btn_Sav.Visible = True
        btn_Sav.Enabled = False
        tst_New_P20.BackColor = Color.DimGray
        tst_New_Cou_P.BackColor = Color.DimGray
        tst_New_Pv_P.BackColor = Color.DimGray
        ' Clearing the flags keeps a pending duplicate or annulment from carrying into the next
        ' contact.
        X_Dupe = False
        X_Annul = False
        X_Err_Num = 0
        X_Error = False
        X_Stroke = False
        btn_Rst.Enabled = True
        cmb_R.Visible = False
        cmb_S.Visible = False
        lbl_Rs.Visible = True
        btn_Mode.Enabled = True
        cmb_Mode.Visible = False
        lbl_Mode.Visible = True
        ' The picture key "_1" matches the preset prefix "1".
        Dim X_Str As String = "_1"
        pic_Coll.Image = My.Resources.Resources.ResourceManager.GetObject(X_Str)
        tst_Score.ForeColor = Color.Red
        txt_Prefix.Focus()

    End Sub

    Private Sub btn_Mod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Mod.Click

        btn_Mod.Enabled = False
        ' Column 17 of the selected row is passed as the record id; the modal dialog blocks until
        ' closed, then the same reload as Save runs without Carica_Punti.
        frm_Mod_Qso.lbl_Mod_Id.Text = X_Row(17)
        frm_Mod_Qso.ShowDialog()
        lbl_Prog_Mod.Text = ""
        Calcolo_Score()
        Carica_20_C()
        Carica_dgvc()
        Carica_dgv()
        Carica_Cou()
        Agg_Db_Use()
        Conta_P20()
        Show_Data()
        btn_Clear_Click(sender, e)

    End Sub

    Private Sub btn_Inserim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Inserim.Click

        btn_Inserim.Visible = False
        btn_Agg.Visible = False
        lbl_Avvi.Text = "ATTENZIONE" & vbCr & "Le Modifiche o Gli inserimenti devono essere comunicati al contest Manager" & vbCr & "Attenzione Puoi Inserire Solo Stazioni previste dal regolamento od Italiani all'estero"
        If X_Stroke = True Then
            frm_Ins_Anag_Log.lbl_P_I.Text = Trim(X_Rice_St)
        Else
            frm_Ins_Anag_Log.lbl_P_I.Text = Trim(X_Rice_St)
        End If
        ' Hands the call parts to the insert form; after it closes the lookup is rerun so the new
        ' entry is searched again.
        frm_Ins_Anag_Log.lbl_Call_Log.Text = X_Rice_New
        frm_Ins_Anag_Log.lbl_Pre_S.Text = Trim(txt_Prefix.Text)
        frm_Ins_Anag_Log.lbl_C_i.Text = txt_Club.Text
        frm_Ins_Anag_Log.lbl_U_I.Text = Trim(txt_Unit.Text)
        frm_Ins_Anag_Log.ShowDialog()
        lbl_Avvi.Visible = False
        btn_Find_Click(sender, e)

    End Sub

    Private Sub btn_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del.Click

        ' Deletion is only armed here; Salva_Ann_Qso runs on the next Save, and Clear cancels by
        ' resetting X_Annul.
        Dim X_Str As String = "ATTENZIONE" & vbCr
        X_Str &= "Stai per eliminare il Qso selezionato, l'operazione è definitiva" & vbCr
        X_Str &= "Premi Salva per confermare o Clear per annullare"
        lbl_Avvi.Text = X_Str
        lbl_Avvi.Visible = True
        X_Annul = True
        btn_Sav.Enabled = True
        btn_Sav.Focus()

    End Sub

    Public Sub btn_Uscit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Uscit.Click

        ' X_Esci is set before closing.
        X_Esci = True
        Me.Close()

    End Sub

    Private Sub btn_Ch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ch.Click

        pan_Time.Visible = False
        btn_Sav.Enabled = True
        ' With a date chosen the timestamp is built as date, hour, minute and ":00" seconds; with
        ' the placeholder still selected the clock restarts instead.
        If cmb_Date.Text <> "Select Date" Then
            lbl_Data.Text = cmb_Date.Text & " " & cmb_Ora.Text & ":" & cmb_Time.Text & ":00"
        Else
            frm_Main.tim_Clock.Enabled = True
        End If

    End Sub

    Private Sub btn_Agg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Agg.Click

        ' The form position is stored for the update dialog, and the lookup is rerun after it
        ' closes.
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
        frm_Auto_Agg.ShowDialog()
        btn_Find_Click(sender, e)

    End Sub

    Private Sub btn_Point_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Point.Click

        ' Each panel button shows one of the four panels and hides the other three.
        pan_Point.Visible = True
        pan_Prov.Visible = False
        pan_20.Visible = False
        Pan_Country.Visible = False

    End Sub

    Private Sub btn_Prov_N_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Prov_N.Click

        pan_Point.Visible = False
        pan_Prov.Visible = True
        dgv_Pv.Visible = True
        dgv_Pvc.Visible = True
        dgv_Pvq.Visible = False
        Lbl_Prov.Text = "Province"
        Lbl_P_Name.Text = ""
        pan_20.Visible = False
        Pan_Country.Visible = False
        ' This view also stops tim_Vis.
        tim_Vis.Enabled = False

    End Sub

    Private Sub btn_P20_N_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P20_N.Click

        pan_Point.Visible = False
        pan_Prov.Visible = False
        pan_20.Visible = True
        Pan_Country.Visible = False
        ' Both grids are reloaded before the panel's selections are cleared.
        Carica_20()
        Carica_20_C()
        dgv_P20.ClearSelection()
        dgv_P20_C.ClearSelection()

    End Sub

    Private Sub btn_Coun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Coun.Click

        pan_Point.Visible = False
        pan_Prov.Visible = False
        pan_20.Visible = False
        ' The country grid is loaded before its panel is shown.
        Carica_Dvg_Log()
        Pan_Country.Visible = True

    End Sub

    Public Sub Carica_Punti()

        Crea_sSQL(21)
        X_Cmd = New SqlServerCe.SqlCeCommand(sSQL(21), X_Con_Dbg)
        Dim X_Reader As SqlServerCe.SqlCeDataReader = Nothing
        Try
            If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
            X_Reader = X_Cmd.ExecuteReader()
            ' Each row overwrites the same five slots, so the last row wins; with no rows earlier
            ' values remain.
            While X_Reader.Read()
                X_Punt_C1(1) = X_Reader("PU_COUNTRY_RTX").ToString()
                X_Punt_C1(2) = X_Reader("PU_COUNTRY_EXT").ToString()
                X_Punt_C1(3) = X_Reader("PU_PV_NEW").ToString()
                X_Punt_C1(4) = X_Reader("PU_20_ITA").ToString()
                X_Punt_C1(5) = X_Reader("PU_COUNTRY_NEW").ToString()
            End While
        Finally
            ' Finally closes the reader and connection even when the query throws.
            If X_Reader IsNot Nothing Then X_Reader.Close()
            X_Con_Dbg.Close()
        End Try
        lbl_P01.Text = Trim(Str(X_Punt_C1(1)))
        lbl_P02.Text = Trim(Str(X_Punt_C1(2)))
        lbl_P03.Text = Trim(Str(X_Punt_C1(3)))
        lbl_p04.Text = Trim(Str(X_Punt_C1(4)))
        lbl_P05.Text = Trim(Str(X_Punt_C1(5)))

    End Sub

End Class
