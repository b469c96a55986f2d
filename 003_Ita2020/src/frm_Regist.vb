' Registers one call, assembled from prefix, club and unit, by looking it up in the Db_Gen
' database and inserting a row into REG_USER in the Ita_db database. The limits read from
' IMPOSTAZIONI at load feed both the lookup checks in btn_Find_R_Click and the full validation in
' Controllo_Errori. A lookup either fills the form and locks the key boxes, or leaves X_No_Dir
' True and offers manual entry through frm_Anag_Mod_Ins. btn_Regis_Click validates, takes its
' values from X_Dat_D and inserts. Assegna_Dati must fill X_Dat_D before Crea_sSQL(2) builds the
' insert text. The form can be closed by the user only after a successful registration sets
' X_Esci.
Imports System.Data.SqlServerCe
Public Class frm_Regist

    ''' <summary>
    ''' Queries built from sSQL slots 0, 1, 6 and 7 run on this connection, and the REG_USER insert
    ''' runs on X_Con_Ita; each method opens the connection only when it is Closed and closes it
    ''' again after use.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Set by txt_Club_R_TextChanged to "Y" only when the trimmed club is exactly "AT";
    ''' Controllo_Errori uses it to choose between the two unit limits.
    ''' </summary>
    Dim X_AT_sn As String = "Y"
    ''' <summary>
    ''' FormClosing cancels user closes while this is False; only btn_Regis_Click sets it, just
    ''' before Me.Close().
    ''' </summary>
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' Lookup key built in btn_Find_R_Click by joining the trimmed fields, e.g. prefix "1", club
    ''' "AT" and unit "42" give "1AT42".
    ''' </summary>
    Dim X_Rice As String = ""
    ''' <summary>
    ''' Each slot is filled by Crea_sSQL with the same index as its selector, so a slot must be
    ''' rebuilt before use when its text depends on current field values.
    ''' </summary>
    Dim sSQL(8) As String
    Dim X_X_Cmd As SqlCeCommand                             ' Cmd x comando
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet                                ' Dataset per riempire i dati delle Tabelle di Access
    Dim X_Error As Boolean = False                          ' Errore 
    Dim X_Err_Num As Integer = 0                            ' Numero segnalazione
    ''' <summary>
    ''' True after a DIR_GEN lookup found no row; it changes how the next btn_Find_R_Click starts
    ''' and makes btn_Regis_Click refresh X_Dat_D from the fields.
    ''' </summary>
    Dim X_No_Dir As Boolean = False
    ''' <summary>
    ''' Filled by Assegna_Dati: slot 0 is the joined call, 1 club, 2 prefix, 3 unit and 4 operator;
    ''' the insert uses only slots 0 to 4.
    ''' </summary>
    Dim X_Dat_D(19) As String
    Dim X_Pv_Cer As String = ""
    Dim X_Ita_Est As String = "N"                           ' E Italiano o Estero
    Dim X_Contr_Ita_Est As Boolean = False 
    Dim X_Onor_Call As String = ""
    Dim X_AT_yn As String 
    Dim X_Form_Num As Integer = 4
    ''' <summary>
    ''' Set by Controllo_Country from the COUNTRY row's PREF_DEL flag.
    ''' </summary>
    Dim X_Country_Del As Boolean
    ''' <summary>
    ''' Only the value 1 makes a short province an error in Controllo_Errori; any other value
    ''' accepts a short province and ends validation there.
    ''' </summary>
    Dim X_Code_Abil As Integer
    Dim X_Anag As Integer                                 ' X_Anag = 1 Chiamata da Registrazione
    '                                                               X_Anag = 2 Chiamata da tasto ANAGRAFICA 
    '                                                               X_Anag = 3 Chiamata da FOUND 


    Private Sub frm_Regist_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Both connections are disposed here, so this form instance cannot run further queries
        ' once it has closed.
        X_Con_Ita.Dispose()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub
    Private Sub frm_Regist_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Me.Close() called from code also reports UserClosing, which is why X_Esci must be set
        ' first; other close reasons pass.
        If Not X_Esci AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    Private Sub frm_Regist_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case e.Control And Keys.F1
            Case Keys.F1
            Case Keys.F2
                ' F2 exits through frm_Main.btn_Fine_Click instead of closing only this form.
                btn_Exit_Click(sender, e)
            Case Keys.F3
            Case Keys.F4
            Case Keys.F5
            Case Keys.F6
            Case Keys.F7
            Case Keys.F8
            Case Keys.F9
                ' The handler is called directly, so F9 checks btn_Regis.Enabled itself: a refused
                ' station leaves it disabled.
                If Len(X_Rice) = 0 Or Not btn_Regis.Enabled Then
                    txt_Pref_R.Focus()
                    Exit Sub
                End If
                btn_Regis_Click(sender, e)
            Case Keys.F10
            Case Keys.F11
            Case Keys.F12

                ' >>>>>>>>>>   Volume +
            Case (e.Control And e.Shift) And Keys.Up
                frm_Volume.btn_Aumen_Click(sender, e)
                ' <<<<<<<<<<   Volume -
            Case (e.Control And e.Shift) And Keys.Down
                frm_Volume.btn_Meno_Click(sender, e)

                ' >>>>>>>>>>   Close
            Case Keys.Escape
                ' Escape resets the entry fields through btn_Clear_R_Click and does not close the
                ' form.
                btn_Clear_R_Click(sender, e)

            Case (e.Alt And e.Shift) And Keys.D
        End Select
    End Sub
    Private Sub frm_Regist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The shared position is kept current here, in LocationChanged, and again before the
        ' update dialog opens.
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
        ' Settings load first so that X_Impos holds the limits before txt_Uni_R_TextChanged or any
        ' validation reads them.
        Carica_Impostazioni()
        ' Resource names are "String" followed by a number: Str(0) gives " 0", Trim gives "0", and
        ' the key is "String0".
        lbl_Avv_R.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(0)))
        btn_Find_R.Image = My.Resources.Find_04
        Data_Time()
        txt_Pref_R.Focus()
    End Sub
    Private Sub frm_Regist_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub
    Private Sub frm_Regist_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The gradient spans the form's height; SizeChanged invalidates the form so it is
        ' repainted to the new size.
        If X_Color Then
            Dim MyColorFrom As Color = Color.Lime
            Dim MyColorTo As Color = Color.Yellow
            Using myPanelBrush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), MyColorFrom, MyColorTo)
                e.Graphics.FillRectangle(myPanelBrush, 0, 0, Me.Width, Me.Height)
            End Using
        End If
    End Sub
    Private Sub frm_Regist_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub

    Private Sub btn_Find_R_Click(sender As Object, e As EventArgs) Handles btn_Find_R.Click
        Dim X_Contr As Control
        Dim myReader As SqlCeDataReader
        ' The key is rebuilt before the X_No_Dir test, so a repeat search after a miss uses the
        ' fields as they are now.
        X_Rice = Trim(txt_Pref_R.Text) & Trim(txt_Club_R.Text) & Trim(txt_Uni_R.Text)
        ' After a miss, for example on return from the Anagrafica dialog, this block is skipped:
        ' the Tag "X" fields keep their values and the empty-field checks are not repeated.
        If X_No_Dir = False Then
            For Each X_Contr In Me.Controls
                If X_Contr.Tag = "X" Then
                    X_Contr.Text = ""
                End If
            Next
            ' X_first_Call "0" means no DIR_GEN row has been read; btn_Regis_Click then takes call
            ' and operator from the form.
            X_first_Call = "0"
            X_First_Oper = ""
            X_Ita_Est = "N"
            btn_Regis.Enabled = False
            If Len(X_Rice) = 0 Then
                txt_Pref_R.Focus()
                Exit Sub
            End If
            ' TextLength is an integer; Trim turns it into text such as "0", which VB converts
            ' back for the comparison with 0.
            If Trim(txt_Pref_R.TextLength) = 0 Then
                txt_Pref_R.Focus()
                Exit Sub
            End If
            If Trim(txt_Club_R.TextLength) = 0 Then
                txt_Club_R.Focus()
                Exit Sub
            End If
            If Trim(txt_Uni_R.TextLength) = 0 Then
                txt_Uni_R.Focus()
                Exit Sub
            End If
        End If
        lbl_Avv_R.Text = "Avvisi"

        ' The unit limit here is X_Impos(2) and applies only to club "AT"; because of ElseIf, the
        ' prefix is checked only when the unit passes.
        If CInt(txt_Uni_R.Text) > X_Impos(2) And txt_Club_R.Text = "AT" Then
            lbl_Avv_R.Text = "Numero di Unita troppo grande"
            txt_Uni_R.Focus()
            Exit Sub

        ElseIf CInt(txt_Pref_R.Text) > X_Impos(0) Then
            lbl_Avv_R.Text = "Prefix Troppo Grande"
            txt_Pref_R.Focus()
            Exit Sub
        End If

        ' The deleted-country check runs before DIR_GEN is read, so a deleted prefix stops even a
        ' call that is in the directory.
        Controllo_Country()

        If X_Country_Del Then
            lbl_Avv_R.Text = "COUNTRY DELETED - IMPOSSIBILE INSERIRLO"
            txt_Pref_R.Focus()
            Exit Sub
        End If

        Crea_sSQL(1)
        X_X_Cmd = New SqlCeCommand(sSQL(1), X_Con_Dbg)
        X_X_Cmd.Parameters.AddWithValue("@CALL", If(X_Rice, ""))
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        myReader = X_X_Cmd.ExecuteReader
        ' X_No_Dir is set before reading and cleared by any row, so it stays True only when
        ' DIR_GEN has no row for X_Rice. With several rows, the last one fills the fields. The two
        ' flags are not Tag "X": they are emptied here so that a miss shows none of an earlier row.
        X_No_Dir = True
        lbl_Abil.Text = ""
        Lbl_Abil_Ita.Text = ""
        While myReader.Read
            X_first_Call = myReader("CALL").ToString
            X_First_Oper = myReader("OPER").ToString
            txt_Ope.Text = myReader("OPER").ToString
            txt_Pv_Rr.Text = myReader("PROV_RES_SIG").ToString
            txt_Pv_Tr.Text = myReader("PROV_RTX_SIG_NAZ").ToString
            txt_Pv_Tr_Nz.Text = myReader("PROV_RTX_SIG_IT").ToString
            txt_MF_R.Text = myReader("M_F").ToString
            txt_Email.Text = myReader("E_MAIL_1").ToString
            txt_Email_2.Text = myReader("E_MAIL_2").ToString
            X_Ita_Est = myReader("ITA_ESTERO").ToString
            lbl_Abil.Text = myReader("ABIL_SOSPESA").ToString
            Lbl_Abil_Ita.Text = myReader("ABIL_ITA").ToString
            txt_Onor_Call.Text = myReader("STAZ_ONOR").ToString
            X_No_Dir = False
        End While
        ' Reader and connection are closed before the branches below, so their early exits leave
        ' Db_Gen closed.
        myReader.Close()
        X_Con_Dbg.Close()
        ' A suspension flag of "Y" is checked first, then ABIL_ITA "N"; either one stops before
        ' Assegna_Dati and offers the update button.
        If lbl_Abil.Text = "Y" Then
            lbl_Avv_R.BackColor = Color.Yellow
            lbl_Avv_R.ForeColor = Color.Red
            btn_aggiorn.Visible = True
            lbl_Avv_R.Text = "Questo Nominativo Non è Abilitato Prova ad eseguire Aggiorna" & vbCr &
                "Per eventuali chiarimenti si prega di contattare la segreteria del Gruppo o il Contest Manager"
            btn_Clear_R.Focus()
            Exit Sub
        End If

        If Lbl_Abil_Ita.Text = "N" Then
            lbl_Avv_R.BackColor = Color.Yellow
            lbl_Avv_R.ForeColor = Color.Red
            btn_aggiorn.Visible = True
            lbl_Avv_R.Text = "Questo Nominativo Non è Abilitato  Prova ad eseguire Aggiorna" & vbCr &
                "Per eventuali chiarimenti si prega di contattare la segreteria del Gruppo o il Contest Manager"
            btn_Clear_R.Focus()
            Exit Sub
        End If

        ' No row was read: manual entry through Anagrafica or an update through Aggiorna are
        ' offered, and registration stays disabled.
        If X_No_Dir = True Then
            btn_Anag.Visible = True
            btn_aggiorn.Visible = True
            lbl_Avv_R.Text = "Nominativo non presente nel Database" & vbCr &
                "Puoi Inserirlo Manualmente con il tasto Anagrafica" & vbCr &
                 "Oppure fare l'aggiornamento con il tasto Aggiorna"
            btn_Anag.Focus()
            btn_Anag.Focus()
        Else
            ' A row was read: X_Dat_D is filled and the key boxes are locked, so the call cannot
            ' change between lookup and insert; only btn_Clear_R_Click unlocks them.
            Assegna_Dati()
            lbl_Avv_R.Text = "Controlla i Tuoi Dati" & vbCr & "e Premi Registra" & vbCr & "Oppure Vai in Modifica per Correggere"
            btn_Mod_Anag.Visible = True
            btn_Regis.Enabled = True
            btn_Regis.Focus()
            btn_Find_R.Enabled = False
            txt_Pref_R.Enabled = False
            txt_Club_R.Enabled = False
            txt_Uni_R.Enabled = False
        End If
    End Sub

    Private Sub btn_Regis_Click(sender As Object, e As EventArgs) Handles btn_Regis.Click
        ' The button is disabled first so the insert cannot run twice; it is enabled again only
        ' when validation fails.
        btn_Regis.Enabled = False
        lbl_Avv_R.ForeColor = Color.Blue
        X_Error = False
        X_Err_Num = 0
        ' After a miss the find path never called Assegna_Dati, so X_Dat_D is refreshed from the
        ' manually entered fields.
        If X_No_Dir = True Then
            Assegna_Dati()
        End If
        ' Controllo_Errori leaves X_Error True and sets X_Err_Num to the first failed rule; it
        ' never sets 5, so no case handles it.
        Controllo_Errori()
        If X_Error = True Then
            btn_Regis.Enabled = True
            lbl_Avv_R.ForeColor = Color.Red
            Select Case X_Err_Num
                Case 1
                    lbl_Avv_R.Text = "Genere MF Mancante od errato"
                    txt_MF_R.Focus()
                Case 2
                    lbl_Avv_R.Text = "Club Troppo Lungo"
                    txt_Club_R.Focus()
                Case 3
                    lbl_Avv_R.Text = "Prefix Troppo grande"
                    txt_Pref_R.Focus()
                Case 4
                    lbl_Avv_R.Text = "Numero di Unità Troppo Grande Per AT"
                    txt_Uni_R.Focus()
                Case 6
                    lbl_Avv_R.Text = "Numero di Unità Troppo Grande Per NON AT"
                    txt_Uni_R.Focus()
                Case 7
                    lbl_Avv_R.Text = "Nome Operatore Mancante o troppo Corto"
                    txt_Ope.Focus()
                Case 8
                    lbl_Avv_R.Text = "Provincia residenza errata"
                    txt_Pv_Rr.Focus()
                Case 9
                    lbl_Avv_R.Text = "Provincia rtx errata"
                    txt_Pv_Tr.Focus()
                Case 10
                    lbl_Avv_R.Text = "Campo C.Onor Vuoto"
                    txt_Onor_Call.Focus()
                Case 11
                    lbl_Avv_R.Text = "Numero di Unità troppo grande o Campo C.Onor errato"
                    txt_Uni_R.Focus()
            End Select
            Exit Sub
        End If
        ' No directory row was read, so call and operator come from X_Dat_D after a fresh
        ' Assegna_Dati.
        If X_first_Call = "0" Then
            Assegna_Dati()
            X_first_Call = X_Dat_D(0)
            X_First_Oper = X_Dat_D(4)
        End If
        ' Prefix and unit from X_Dat_D and the shared X_Date are written into the SQL text, so
        ' X_Dat_D must be filled before this call; call, operator and club go as parameters.
        Crea_sSQL(2)
        X_X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)
        X_X_Cmd.Parameters.AddWithValue("@CALL", If(X_Dat_D(0), ""))
        X_X_Cmd.Parameters.AddWithValue("@OPER", If(X_Dat_D(4), ""))
        X_X_Cmd.Parameters.AddWithValue("@CLUB", If(X_Dat_D(1), ""))
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
        ' X_Esci is set before Me.Close() so that FormClosing lets the close through; the other
        ' flags are shared with code outside this form.
        X_First = False
        X_No_Dir = False
        X_Backup = True
        X_Esci = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Hides this form, loads the current key into frm_Anag_Mod_Ins in edit mode with delete
    ''' disabled, and shows it modally; the search afterwards reloads any edited data.
    ''' </summary>
    Private Sub btn_Mod_Anag_Click(sender As Object, e As EventArgs) Handles btn_Mod_Anag.Click
        btn_Anag.Visible = False
        Me.Visible = False
        X_Insert = False
        X_Modif = True
        frm_Anag_Mod_Ins.txt_Pref_I.Text = txt_Pref_R.Text
        frm_Anag_Mod_Ins.txt_Uni_I.Text = txt_Uni_R.Text
        frm_Anag_Mod_Ins.txt_Club_I.Text = txt_Club_R.Text
        X_Return_Old = True
        frm_Anag_Mod_Ins.btn_Find_M_Click(sender, e)
        frm_Anag_Mod_Ins.btn_Delet.Enabled = False
        frm_Anag_Mod_Ins.ShowDialog()
        btn_Find_R_Click(sender, e)
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Same flow as btn_Mod_Anag_Click but in insert mode; since X_No_Dir is still True, the later
    ''' search skips clearing and keeps the typed key.
    ''' </summary>
    Private Sub btn_Anag_Click(sender As Object, e As EventArgs) Handles btn_Anag.Click
        btn_Anag.Visible = False
        Me.Visible = False
        X_Insert = True
        X_Modif = False
        frm_Anag_Mod_Ins.txt_Pref_I.Text = txt_Pref_R.Text
        frm_Anag_Mod_Ins.txt_Uni_I.Text = txt_Uni_R.Text
        frm_Anag_Mod_Ins.txt_Club_I.Text = txt_Club_R.Text
        frm_Anag_Mod_Ins.btn_Delet.Enabled = False
        X_Return_Old = True
        frm_Anag_Mod_Ins.btn_Find_M_Click(sender, e)
        frm_Anag_Mod_Ins.ShowDialog()
        btn_Find_R_Click(sender, e)
        Me.Visible = True
    End Sub
    ''' <summary>
    ''' Runs frm_Main.Carica_Web and the modal update dialog, resets the warning colours set by the
    ''' disabled-call path, then searches again.
    ''' </summary>
    Private Sub btn_aggiorn_Click(sender As Object, e As EventArgs) Handles btn_aggiorn.Click
        btn_aggiorn.Visible = False
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
        frm_Main.Carica_Web()
        frm_Auto_Agg.ShowDialog()
        lbl_Avv_R.ForeColor = Color.Blue
        lbl_Avv_R.BackColor = Color.White
        btn_Find_R_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Undoes the lock set by a successful find and clears X_No_Dir, so the next search clears the
    ''' fields and checks them again.
    ''' </summary>
    Private Sub btn_Clear_R_Click(sender As Object, e As EventArgs) Handles btn_Clear_R.Click
        txt_Pref_R.Text = ""
        txt_Uni_R.Text = ""
        txt_Club_R.Text = ""
        txt_Ope.Text = ""
        txt_Onor_Call.Text = ""
        txt_Pv_Rr.Text = ""
        txt_Pv_Tr.Text = ""
        txt_Pv_Tr_Nz.Text = ""
        txt_Cou_R.Text = ""
        txt_MF_R.Text = ""
        txt_Email.Text = ""
        txt_Email_2.Text = ""
        lbl_Abil.Text = ""
        lbl_Avv_R.Text = "Avvisi"
        lbl_Avv_R.ForeColor = Color.Blue
        lbl_Avv_R.BackColor = Color.White
        btn_Anag.Visible = False
        btn_Mod_Anag.Visible = False
        btn_aggiorn.Visible = False
        btn_Regis.Enabled = False
        btn_Find_R.Enabled = True
        txt_Pref_R.Enabled = True
        txt_Club_R.Enabled = True
        txt_Uni_R.Enabled = True
        X_No_Dir = False
        txt_Pref_R.Focus()

    End Sub
    Private Sub btn_Exit_Click(sender As Object, e As EventArgs) Handles btn_Exit.Click
        frm_Main.btn_Fine_Click(sender, e)
    End Sub
 
    Private Sub txt_Pref_R_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Pref_R.KeyPress
        ' Keys are uppercased; returning Chr(0) in KeyChar suppresses a key.
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Tasto As Int16 = Asc(e.KeyChar)

        ' A leading zero is refused, Enter moves to the club box only when a prefix exists, and
        ' backspace passes only when there is text.
        If e.KeyChar = "0" And txt_Pref_R.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto = 13 And txt_Pref_R.TextLength > 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            txt_Club_R.Focus()
        ElseIf X_Tasto = 13 And txt_Pref_R.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto = 8 And txt_Pref_R.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto > 64 And X_Tasto < 91 Then
            Dim X_LT As String
            X_LT = Chr(X_Tasto)
            X_Tasto = 0
            txt_Club_R.Text = X_LT
            txt_Club_R.Focus()
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto > 47 And X_Tasto < 58 Then
            e.KeyChar = Chr(X_Tasto)
        Else
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
        End If
    End Sub
    ''' <summary>
    ''' Legge_Country refreshes the country name on each non-empty change and reads the prefix with
    ''' CInt.
    ''' </summary>
    Private Sub txt_Pref_R_TextChanged(sender As Object, e As EventArgs) Handles txt_Pref_R.TextChanged
        If txt_Pref_R.TextLength < 1 Then
            Exit Sub
        End If
        Legge_Country()

    End Sub
    Private Sub txt_Club_R_GotFocus(sender As Object, e As EventArgs) Handles txt_Club_R.GotFocus
        ' The caret goes to the end so a letter carried over from the prefix box is followed by
        ' the next keys, not replaced.
        txt_Club_R.SelectionStart = txt_Club_R.TextLength
        txt_Club_R.SelectionLength = 0
    End Sub
    Private Sub txt_Club_R_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Club_R.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Tasto As Int16 = Asc(e.KeyChar)
        ' The two Enter tests are separate Ifs; after either one X_Tasto is 0 and the chain below
        ' suppresses the key.
        If X_Tasto = 13 And txt_Club_R.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
        End If
        If X_Tasto = 13 And txt_Club_R.TextLength > 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            txt_Uni_R.Focus()
        End If
        If X_Tasto = 8 And txt_Club_R.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto > 64 And X_Tasto < 91 Then
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto > 48 And X_Tasto < 58 Then
            Dim X_LT As String
            X_LT = Chr(X_Tasto)
            X_Tasto = 0
            txt_Uni_R.Text = X_LT
            txt_Uni_R.Focus()
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto = 47 Or X_Tasto = 92 Then
            lbl_Avv_R.ForeColor = Color.Red
            lbl_Avv_R.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(13 + X_Lang_V)))
            tim_Avv.Enabled = True
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
        Else
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
        End If
    End Sub
    Private Sub txt_Club_R_TextChanged(sender As Object, e As EventArgs) Handles txt_Club_R.TextChanged
        ' X_AT_sn follows every club change, so Controllo_Errori always sees the current club.
        If Trim(txt_Club_R.Text) = "AT" Then
            X_AT_sn = "Y"
        Else
            X_AT_sn = "N"
        End If
    End Sub
    Private Sub txt_Uni_R_GotFocus(sender As Object, e As EventArgs) Handles txt_Uni_R.GotFocus
        ' After the club box hands over one digit, the caret goes after it so the next digits
        ' append.
        txt_Uni_R.SelectionStart = 1
        txt_Uni_R.SelectionLength = 0
    End Sub
    ''' <summary>
    ''' Unlike the other two boxes, keys are not uppercased here; Enter with a unit present runs the
    ''' search directly.
    ''' </summary>
    Private Sub txt_Uni_R_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Uni_R.KeyPress
        Dim X_Tasto As Int16 = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Uni_R.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            Exit Sub
        End If
        If X_Tasto = 13 And txt_Uni_R.TextLength > 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            btn_Find_R_Click(sender, e)
        ElseIf X_Tasto = 13 And txt_Uni_R.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto = 8 And txt_Uni_R.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto > 47 And X_Tasto < 58 Then
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto = 47 Or X_Tasto = 92 Then
            lbl_Avv_R.ForeColor = Color.Red
            lbl_Avv_R.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(13 + X_Lang_V)))
            tim_Avv.Enabled = True
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
        Else
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
        End If
    End Sub
    Private Sub txt_Uni_R_TextChanged(sender As Object, e As EventArgs) Handles txt_Uni_R.TextChanged
        If txt_Uni_R.TextLength = 0 Then
            Exit Sub
        End If
        ' For "AT", a unit below X_Impos(2) sets C.Onor to "N", and a unit strictly between
        ' X_Impos(2) and X_Impos(3) sets "Y"; with limits 100 and 500, unit 100 leaves the field
        ' unchanged and 101 sets "Y". Other clubs always get "N".
        If txt_Club_R.Text = "AT" Then
            If CInt(txt_Uni_R.Text) < X_Impos(2) Then
                txt_Onor_Call.Text = "N"
            End If
            If CInt(txt_Uni_R.Text) > X_Impos(2) And CInt(txt_Uni_R.Text) < X_Impos(3) Then
                txt_Onor_Call.Text = "Y"
            End If
        Else
            txt_Onor_Call.Text = "N"
        End If
    End Sub

    ''' <summary>
    ''' Builds the text for the slot given by X_Sc; cases 0 and 7 read COUNTRY by the same prefix,
    ''' and CInt raises an error when the prefix text is not numeric.
    ''' </summary>
    Private Sub Crea_sSQL(X_Sc As Integer)

        Select Case X_Sc
            Case 0
                sSQL(0) = "SELECT * FROM COUNTRY "
                sSQL(0) = sSQL(0) & "WHERE PREFIX = " & CInt(txt_Pref_R.Text)
            Case 1
                sSQL(1) = "SELECT * FROM DIR_GEN "
                sSQL(1) = sSQL(1) & "WHERE CALL = @CALL"
            Case 2
                sSQL(2) = "INSERT INTO REG_USER ("
                sSQL(2) = sSQL(2) & "CALL,"
                sSQL(2) = sSQL(2) & "OPER,"
                sSQL(2) = sSQL(2) & "DAT_REG,"
                sSQL(2) = sSQL(2) & "COD_CONTEST,"
                sSQL(2) = sSQL(2) & "CLUB,"
                sSQL(2) = sSQL(2) & "PREFIX,"
                sSQL(2) = sSQL(2) & "UNIT"
                sSQL(2) = sSQL(2) & ") VALUES ("
                sSQL(2) = sSQL(2) & "@CALL,"
                sSQL(2) = sSQL(2) & "@OPER,"
                ' X_Date is written into the text between quotes; COD_CONTEST is always 3 for rows
                ' written here.
                sSQL(2) = sSQL(2) & "'" & X_Date & "',"
                sSQL(2) = sSQL(2) & 3 & ","
                sSQL(2) = sSQL(2) & "@CLUB,"
                sSQL(2) = sSQL(2) & " " & CInt(X_Dat_D(2)) & ","
                sSQL(2) = sSQL(2) & " " & CInt(X_Dat_D(3)) & ")"

            Case 3
                sSQL(3) = "SELECT * FROM NOMI_OPER "
                sSQL(3) = sSQL(3) & "WHERE NAME = '" & Trim(txt_Ope.Text) & "'"
            Case 4
                sSQL(4) = "SELECT * FROM PROV_ITA "
                sSQL(4) = sSQL(4) & "WHERE PROV_SIG = '" & X_Pv_Cer & "' "
                sSQL(4) = sSQL(4) & "AND PREFIX = " & CInt(txt_Pref_R.Text)
            Case 5
            Case 6
                sSQL(6) = "SELECT * FROM IMPOSTAZIONI "
            Case 7
                sSQL(7) = "SELECT * FROM COUNTRY WHERE "
                sSQL(7) = sSQL(7) & "PREFIX = " & CInt(txt_Pref_R.Text)

        End Select
    End Sub
    ''' <summary>
    ''' X_Impos gets 0 MAX_PREFIX, 1 MAX_UNI_AT, 2 MAX_UNI_ONOR and 3 MAX_UNI_NO_AT; if there are
    ''' several rows the last one wins, and if there are none X_Impos keeps its earlier values.
    ''' </summary>
    Private Sub Carica_Impostazioni()
        Dim myReader As SqlCeDataReader
        Crea_sSQL(6)
        X_X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        myReader = X_X_Cmd.ExecuteReader
        While myReader.Read
            X_Impos(0) = myReader("MAX_PREFIX").ToString
            X_Impos(1) = myReader("MAX_UNI_AT").ToString
            X_Impos(2) = myReader("MAX_UNI_ONOR").ToString
            X_Impos(3) = myReader("MAX_UNI_NO_AT").ToString
        End While
        myReader.Close()
        X_Con_Dbg.Close()
    End Sub
    Private Sub Assegna_Dati()
        ' Slots 5 and 15 both take the C.Onor text, and slots such as 10 to 13 are left untouched;
        ' X_Onor_Call keeps the untrimmed text for error 11.
        X_Dat_D(0) = Trim(txt_Pref_R.Text) & Trim(txt_Club_R.Text) & Trim(txt_Uni_R.Text)
        X_Dat_D(1) = Trim(txt_Club_R.Text)
        X_Dat_D(2) = Trim(txt_Pref_R.Text)
        X_Dat_D(3) = Trim(txt_Uni_R.Text)
        X_Dat_D(4) = Trim(txt_Ope.Text)
        X_Dat_D(5) = Trim(txt_Onor_Call.Text)
        X_Dat_D(6) = Trim(txt_MF_R.Text)
        X_Dat_D(7) = Trim(txt_Pv_Rr.Text)
        X_Dat_D(8) = Trim(txt_Pv_Tr.Text)
        X_Dat_D(18) = Trim(txt_Pv_Tr_Nz.Text)
        X_Dat_D(9) = Trim(txt_Cou_R.Text)
        X_Dat_D(14) = Trim(txt_Email.Text)
        X_Dat_D(15) = Trim(txt_Onor_Call.Text)
        X_Onor_Call = txt_Onor_Call.Text
    End Sub
    Private Sub Controllo_Country()
        Dim myReader As SqlCeDataReader
        Crea_sSQL(7)
        Dim X_Pref_Del As String = "N"
        ' The flag is reset on each call; with no COUNTRY row, X_Pref_Del stays "N" and the
        ' country counts as not deleted.
        X_Country_Del = False
        X_X_Cmd = New SqlCeCommand(sSQL(7), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        myReader = X_X_Cmd.ExecuteReader
        While myReader.Read
            X_Pref_Del = myReader("PREF_DEL").ToString
        End While
        myReader.Close()
        X_Con_Dbg.Close()
        If X_Pref_Del = "Y" Then
            X_Country_Del = True
        End If
    End Sub
    Private Sub Controllo_Errori()

        ' X_Error starts True so every early exit reports a failure; the rules run in a fixed
        ' order and the first failure sets the code, e.g. club "AT" with unit 150 and MAX_UNI_AT
        ' 99 gives 4 before the operator is checked.
        X_Error = True
        If txt_MF_R.TextLength = 0 Then
            X_Err_Num = 1
            Exit Sub
        End If
        If txt_Club_R.TextLength > 5 Then
            X_Err_Num = 2
            Exit Sub
        End If
        If CInt(txt_Pref_R.Text) > X_Impos(0) Then
            X_Err_Num = 3
            Exit Sub
        End If
        If CInt(txt_Uni_R.Text) > X_Impos(1) And X_AT_sn = "Y" Then
            X_Err_Num = 4
            Exit Sub
        End If
        If CInt(txt_Uni_R.Text) > X_Impos(3) And X_AT_sn = "N" Then
            X_Err_Num = 6
            Exit Sub
        End If

        If Trim(txt_Ope.TextLength) < 2 Then
            X_Err_Num = 7
            Exit Sub
        End If

        ' Only "AT" units above X_Impos(2) reach this block: code 10 for an empty C.Onor below
        ' X_Impos(3), and code 11 when X_Onor_Call is "N".
        If CInt(txt_Uni_R.Text) > X_Impos(2) And X_AT_sn = "Y" Then
            If CInt(txt_Uni_R.Text) > X_Impos(2) And CInt(txt_Uni_R.Text) < X_Impos(3) Then
                If txt_Onor_Call.TextLength = 0 Then
                    X_Err_Num = 10
                    Exit Sub
                End If
            End If
            If CInt(txt_Uni_R.Text) > X_Impos(2) And X_Onor_Call = "N" Then
                X_Err_Num = 11
                Exit Sub
            End If
        End If

        ' When X_Code_Abil is not 1, a short residence province ends validation as a success, so
        ' the rtx province check is skipped as well.
        If txt_Pv_Rr.TextLength < 2 Then
            If X_Code_Abil = 1 Then
                X_Err_Num = 8
            Else
                X_Error = False
                Exit Sub
            End If
            Exit Sub
        End If

        If txt_Pv_Tr.TextLength < 2 Then
            If X_Code_Abil = 1 Then
                X_Err_Num = 9
            Else
                X_Error = False
                Exit Sub
            End If
            Exit Sub
        End If

        X_Error = False
    End Sub
    Private Sub Legge_Country()
        Dim myReader As SqlCeDataReader
        ' The country name is cleared first, so an unknown prefix leaves it blank; if several rows
        ' match, the last one wins.
        txt_Cou_R.Text = ""
        Crea_sSQL(0)
        X_X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        myReader = X_X_Cmd.ExecuteReader
        While myReader.Read
            txt_Cou_R.Text = myReader("COUNTRY_NAME").ToString
        End While
        myReader.Close()
        X_Con_Dbg.Close()
    End Sub
    Private Sub tim_Rit_Tick(sender As Object, e As EventArgs) Handles tim_Rit.Tick
        tim_Rit.Enabled = False
    End Sub

    Private Sub tim_Avv_Tick(sender As Object, e As EventArgs) Handles tim_Avv.Tick
        ' Clears the warning started by a slash or backslash key and stops the timer, so it fires
        ' once per warning.
        lbl_Avv_R.ForeColor = Color.Black
        lbl_Avv_R.Text = ""
        tim_Avv.Enabled = False
    End Sub


End Class
