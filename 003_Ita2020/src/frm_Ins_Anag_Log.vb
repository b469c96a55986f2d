' Collects the data for a new DIR_GEN record about the call shown in lbl_Call_Log: operator name
' and gender, province of residence and of transmission, the matching regions, the country data
' for the prefix, and a set of Y/N enablement flags. Load fills the province lists, picks a
' default for Cmb_Ite, computes the flags and reads the COUNTRY row. Each province or Cmb_Ite
' change looks up the region and recomputes the flags. Save validates through Controllo_Insert,
' copies the controls into X_Insert_S, builds the INSERT in sSQL(5) and runs it, then passes it to
' Send_Reg and closes. All SQL runs on X_Con_Dbg through the shared X_Cmd, and Crea_sSQL(n) must
' run before sSQL(n) is used.
Imports System.Drawing.Drawing2D
Imports System.Data.SqlServerCe

Public Class frm_Ins_Anag_Log

    ''' <summary>
    ''' Every query and the insert in this form run on this connection. Methods open it only when it
    ''' is closed, so whichever ran last decides whether it is still open.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' The only use of this connection here is the Close call in FormClosed.
    ''' </summary>
    Dim X_Con_Ita As SqlCeConnection = New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Set only by btn_Exi_M_Click; FormClosing cancels any user close while it is False.
    ''' </summary>
    Dim X_Esci As Boolean
    ''' <summary>
    ''' The character just left of the caret in txt_Oper_I, captured on each key press to stop a
    ''' space, period or apostrophe from being typed twice in a row.
    ''' </summary>
    Dim X_Last_chr As String
    Dim X_Rice_New As String = ""
    Dim X_Form_Num As Integer = 27
    ''' <summary>
    ''' Query text indexed by the case number passed to Crea_sSQL, so slot n holds whatever
    ''' Crea_sSQL(n) built last.
    ''' </summary>
    Dim sSQL(15) As String
    Dim X_Cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    Dim X_AT_sn As String = "Y"
    Dim X_Error As Boolean = False
    Dim X_Call_Cerc As String
    Dim X_Prov_Cer As String
    Dim X_Reg_Cer As String
    ''' <summary>
    ''' Operator name that Legge_Nome looks up. It is copied from txt_Oper_I on every text change.
    ''' </summary>
    Dim X_Nome As String = ""
    ''' <summary>
    ''' Y/N flags computed by Assegna_Abilitazioni. Slots 1 to 4 feed lbl_Naz, lbl_Ita, lbl_Wd and
    ''' lbl_Awc, and slot 0 feeds lbl_As.
    ''' </summary>
    Dim X_Abil(4) As String
    Dim X_Pref_C As Integer
    ''' <summary>
    ''' Values for the INSERT, filled by Assegna_Insert and read by Crea_sSQL(5). The slot number
    ''' does not follow column order; for example, slot 12 goes to CAP_RES and slot 23 goes to
    ''' ANNO_VAL.
    ''' </summary>
    Dim X_Insert_S(32) As String
    ''' <summary>
    ''' True only when the COUNTRY row for the prefix has PREF_DEL = "Y". It is reset to False at
    ''' the start of each Legge_Country call.
    ''' </summary>
    Dim X_Country_Del As Boolean

    Private Sub frm_Ins_Anag_Log_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Both connections are closed before Dispose, so a connection left open by Salva_Inserim
        ' or Carica_Prov_Cmb is released here.
        X_Con_Ita.Close()
        X_Con_Dbg.Close()

        Me.Dispose()

    End Sub

    Private Sub frm_Ins_Anag_Log_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only btn_Exi_M_Click sets X_Esci, so any other close by the user, Alt+F4 included, is
        ' cancelled. Exit, F2 and a successful save are the only ways out.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

    Private Sub frm_Ins_Anag_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case e.Control And Keys.F1
                Apre_CHM("Introduzione.htm", Me)
                '-------------------- F1 ------------------------------------
            Case Keys.F1
                ' F1 opens the help page for a call that is not yet present; the Ctrl case above
                ' opens the introduction page.
                Apre_CHM("QsoCallnonpresente.htm", Me)
                '-------------------- F2 ------------------------------------
            Case Keys.F2
                ' F2 takes the same path as the Exit button, so it clears the fields and then
                ' closes the form.
                btn_Exi_M_Click(sender, e)
                '-------------------- F3 ------------------------------------
            Case Keys.F3
                ' The name is set before the gender because changing txt_Oper_I runs Legge_Nome,
                ' which overwrites txt_Gen_M. Setting the gender afterwards keeps "M".
                txt_Oper_I.Text = "Sconosciuto"
                txt_Gen_M.Text = "M"
                '-------------------- F4 -----------------------------------
            Case Keys.F4
                ' Same order as F3, with the female form of the name and "F".
                txt_Oper_I.Text = "Sconosciuta"
                txt_Gen_M.Text = "F"
                '------------------- F5 ------------------------------------
            Case Keys.F5
                '-------------------- F6 ------------------------------------
            Case Keys.F6
                '------------------- F7 ------------------------------------
            Case Keys.F7

                '------------------- F8 ------------------------------------
            Case Keys.F8

                '------------------- F9 ------------------------------------
            Case Keys.F9
                ' F9 saves only while the Save button is enabled.
                If btn_Sav_M.Enabled Then
                    btn_Sav_M_Click(sender, e)
                Else

                End If

                '------------------- F10 -----------------------------------
            Case Keys.F10
                SendKeys.Send("{%}")
                '------------------- F11 -----------------------------------
            Case Keys.F11

                '------------------- F12 -----------------------------------
            Case Keys.F12

                '------------------- ESC -----------------------------------
            Case Keys.Escape
                ' Escape clears the inputs without closing the form.
                btn_Clear_M_Click(sender, e)
                '-------------------- CTL _D  --------------------------------
            Case e.Alt And e.Shift And Keys.D

                '-------------------- CTL _M  --------------------------------
            Case e.Control And e.Shift And Keys.M

                '------------------- Cursore Su ------------------------------
            Case e.Control And e.Shift And Keys.Up


                ' ---------------Cursore Giù -----------------------------
            Case e.Control And e.Shift And Keys.Down
                '----------------fine --------------------------------------

        End Select
    End Sub

    Private Sub frm_Ins_Anag_Log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Position and year come from values held outside this form.
        Me.Location = New Point(X_Mod_Pos_X, X_Mod_Pos_Y)
        lbl_Year_I.Text = X_Anno_Use
        '------------------ Legge Immagini per bottoni -----------------------
        Assegna_Img()
        'Carica elenco province
        Carica_Prov_Cmb()
        ' Prefixes 1, 36, 138 and 165 default Cmb_Ite to "N". Prefix 15 starts empty, so
        ' Controllo_Insert reports error 4 until the user chooses. Any other prefix keeps the
        ' value the combo already had. CInt throws if lbl_P_I does not hold an integer.
        Select Case CInt(lbl_P_I.Text)
            Case 1, 36, 138, 165
                Cmb_Ite.Text = "N"
            Case 15
                Cmb_Ite.Text = ""
        End Select
        'calcola abilitazione del record
        Assegna_Abilitazioni(lbl_P_I.Text, lbl_C_i.Text, lbl_U_I.Text, Cmb_Ite.Text, lbl_O_I.Text)
        'Legge country e dati relativi
        Legge_Country()
    End Sub
    ''' <summary>
    ''' Rebuilds the five Y/N flags from the prefix, club, Cmb_Ite value and lbl_O_I value, then
    ''' shows them in the five labels. Later checks override earlier ones. Example: club "AT",
    ''' prefix "1", X_i "N", X_o "N" gives slots 0 to 4 = N,Y,Y,Y,N. The same inputs with X_o "Y"
    ''' give N,N,N,N,N. With club "XX" and prefix "1" the result is N,N,Y,Y,N. The X_u argument is
    ''' not read.
    ''' </summary>
    Private Sub Assegna_Abilitazioni(ByVal X_p As String, ByVal X_c As String, ByVal X_u As String, _
                                     ByVal X_i As String, ByVal X_o As String)

        X_Abil(0) = "N"
        X_Abil(1) = "N"
        X_Abil(2) = "N"
        ' Defaults: only slot 3 starts as "Y".
        X_Abil(3) = "Y"
        X_Abil(4) = "N"


        If X_c = "AT" Then
            X_Abil(0) = "N"
            X_Abil(2) = "N"
            X_Abil(3) = "Y"
            X_Abil(4) = "N"

            If X_p = "1" Or X_p = "36" Or X_p = "138" Or X_p = "165" Then
                X_Abil(1) = "Y"
                X_Abil(2) = "Y"
            End If

            ' The prefix 15 rule reads cmb_Pvre.Text directly rather than a parameter. At load,
            ' prefix 15 has no province selected yet, so this rule applies only after the user
            ' picks TI.
            If X_p = "15" And cmb_Pvre.Text = "TI" Then
                X_Abil(1) = "Y"
                X_Abil(2) = "Y"
            End If

            If X_i = "Y" Then
                X_Abil(1) = "N"
                X_Abil(2) = "Y"
            End If
            ' Checked last, so X_o = "Y" clears slots 1 to 4 whatever the earlier rules set.
            If X_o = "Y" Then
                X_Abil(1) = "N"
                X_Abil(2) = "N"
                X_Abil(3) = "N"
                X_Abil(4) = "N"
            End If

        Else

            ' Outside club "AT", the special prefixes, TI under prefix 15, and Cmb_Ite "Y" each
            ' set slot 1 to "N" and slot 2 to "Y".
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
    ''' Reads the COUNTRY row whose PREFIX equals lbl_P_I into the country, zone and continent
    ''' labels. If several rows match, the last one read wins. If none match, the labels keep their
    ''' previous text and X_Country_Del stays False.
    ''' </summary>
    Private Sub Legge_Country()
        Dim sr As SqlCeDataReader
        Dim X_Abil_i As String = "N"

        X_Country_Del = False
        Crea_sSQL(4)

        ' X_Error is left True here. Controllo_Insert resets it before any save check.
        X_Error = True

        X_Cmd = New SqlCeCommand(sSQL(4), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        sr = X_Cmd.ExecuteReader()

        Do While sr.Read()

            lbl_Coun_Lm.Text = sr("COUNTRY_NAME").ToString
            lbl_Zone.Text = sr("CQ_ZON_DEF").ToString
            lbl_Cq_C.Text = sr("CONT_AT").ToString
            lbl_Desc_Contin.Text = sr("DESC_CON").ToString
            ' PREF_DEL is kept only for the X_Country_Del test below.
            X_Abil_i = sr("PREF_DEL").ToString

        Loop
        sr.Close()

        If X_Abil_i = "Y" Then X_Country_Del = True

        X_Con_Dbg.Close()

    End Sub

    ''' <summary>
    ''' When the shared X_Color setting is on, the form is painted with a vertical gradient running
    ''' from yellow at the top to red at the bottom.
    ''' </summary>
    Private Sub frm_Ins_Anag_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color Then
            Dim c1 As Color = Color.Yellow
            Dim c2 As Color = Color.Red
            Dim linearGradientBrush As New  _
              System.Drawing.Drawing2D.LinearGradientBrush( _
               New Point(0, 0), New Point(0, Me.Height), c1, c2)
            e.Graphics.FillRectangle(linearGradientBrush, 0, 0, _
             Me.Width, Me.Height)
            linearGradientBrush.Dispose()
        End If
    End Sub

    Private Sub frm_Ins_Anag_Log_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Invalidate repaints the whole form so the gradient is stretched to the new height.
        Me.Invalidate()
    End Sub

    Private Sub btn_Exi_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exi_M.Click
        ' The fields are cleared first, and X_Esci is set before Close so that FormClosing lets
        ' the close through.
        btn_Clear_M_Click(sender, e)
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub btn_Clear_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear_M.Click
        ' Cmb_Ite and the flag labels are not reset by Clear.
        txt_Oper_I.Text = ""
        txt_Gen_M.Text = ""
        cmb_Pvre.Text = ""
        cmb_Pvrt.Text = ""
        lbl_Reg_Re_I.Text = ""
        lbl_Reg_Rt_I.Text = ""

    End Sub

    Private Sub btn_Sav_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav_M.Click

        ' Warnings from any earlier attempt are hidden on both log forms before the new checks
        ' run.
        frm_Log_Ita.lbl_Avvi.Text = ""
        frm_Log_Ita.lbl_Avvi.Visible = False

        Frm_Log_Ita_Sit.lbl_Avvi.Text = ""
        Frm_Log_Ita_Sit.lbl_Avvi.Visible = False


        ' An empty operator becomes "Sconosciuto" with gender "M". The gender is set after the
        ' name because the name change runs Legge_Nome, which would otherwise overwrite it.
        If txt_Oper_I.Text = "" Then
            txt_Oper_I.Text = "Sconosciuto"
            txt_Gen_M.Text = "M"
        End If

        'effettua controllo dati da inserire in tabella
        Controllo_Insert()

        If X_Error Then
            frm_Log_Ita.lbl_Avvi.Visible = True
            Frm_Log_Ita_Sit.lbl_Avvi.Visible = True
            ' X_Er_Num is the code set by Controllo_Insert. Codes 1, 2 and 4 show a message and
            ' move focus to the missing field. Code 3 just sets the gender to "M" with no message,
            ' so the user must press Save again.
            Select Case X_Er_Num
                Case 1
                    frm_Log_Ita.lbl_Avvi.Text = "Provincia di residenza Mancante"
                    Frm_Log_Ita_Sit.lbl_Avvi.Text = "Provincia di residenza Mancante"
                    cmb_Pvre.Focus()
                Case 2
                    frm_Log_Ita.lbl_Avvi.Text = "Provincia di Rtx Mancante"
                    Frm_Log_Ita_Sit.lbl_Avvi.Text = "Provincia di Rtx Mancante"
                    cmb_Pvrt.Focus()
                Case 3
                    txt_Gen_M.Text = "M"

                Case 4
                    frm_Log_Ita.lbl_Avvi.Text = "Selezione Italiano all'estero Mancante"
                    Frm_Log_Ita_Sit.lbl_Avvi.Text = "Selezione Italiano all'estero Mancante"
                    Cmb_Ite.Focus()
            End Select

            ' The error state is reset so the next Save starts clean.
            X_Error = False
            X_Er_Num = 0
        Else
            'assegna valori da inserire alla variabile
            Assegna_Insert()
            'salva inserimento in tabella
            Salva_Inserim()
            'invia messaggio al registro
            Send_Reg(Trim(lbl_Call_Log.Text) & "-" & Trim(txt_Oper_I.Text) & "-" & Trim(txt_Gen_M.Text), _
                     "", Trim(lbl_Coun_Lm.Text), sSQL(5))
            X_Backup = True
            ' After a successful save the form closes through the Exit path.
            btn_Exi_M_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal. Example: L'AQUILA
    ''' becomes L''AQUILA.
    ''' </summary>
    Private Function Sql_Txt(ByVal X_Val As String) As String
        Return Replace(X_Val, "'", "''")
    End Function

    ''' <summary>
    ''' Builds the SQL for case X_Sc into sSQL(X_Sc). Cases 0, 1, 6, 7 and 14, and any number
    ''' without a case, leave the slot unchanged.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0

            Case 1

            Case 3
                '-----------------seconda------------------------------
                sSQL(3) = "SELECT * FROM PROV_ITA WHERE PROV_SIG = @PROV_SIG"


            Case 4
                ' Example: lbl_P_I = "36" gives "SELECT * FROM COUNTRY WHERE PREFIX = 36".
                sSQL(4) = "SELECT * FROM COUNTRY WHERE PREFIX = " & CInt(lbl_P_I.Text)
            Case 5
                '------------------creazione stringa insert nella tabella-------------------------------------------------------------
                sSQL(5) = "INSERT INTO DIR_GEN ("
                sSQL(5) = sSQL(5) & "CALL,"
                sSQL(5) = sSQL(5) & "CLUB,"
                sSQL(5) = sSQL(5) & "PREFIX,"
                sSQL(5) = sSQL(5) & "UNIT,"
                sSQL(5) = sSQL(5) & "OPER,"
                sSQL(5) = sSQL(5) & "M_F,"
                sSQL(5) = sSQL(5) & "CAP_RES,"
                sSQL(5) = sSQL(5) & "PROV_RES_SIG,"
                sSQL(5) = sSQL(5) & "REG_RES_SIG,"
                sSQL(5) = sSQL(5) & "COUNTRY_RES,"
                sSQL(5) = sSQL(5) & "CAP_RTX_NAZ,"
                sSQL(5) = sSQL(5) & "PROV_RTX_SIG_NAZ,"
                sSQL(5) = sSQL(5) & "REG_RTX_SIG_NAZ,"
                sSQL(5) = sSQL(5) & "COUNTRY_RTX_NAZ,"
                sSQL(5) = sSQL(5) & "CAP_RTX_ITA,"
                sSQL(5) = sSQL(5) & "PROV_RTX_SIG_IT,"
                sSQL(5) = sSQL(5) & "REG_RTX_SIG_IT,"
                sSQL(5) = sSQL(5) & "COUNTRY_RTX_IT,"
                sSQL(5) = sSQL(5) & "CAP_RTX_WD,"
                sSQL(5) = sSQL(5) & "PROV_RTX_SIG_WD,"
                sSQL(5) = sSQL(5) & "REG_RTX_SIG_WD,"
                sSQL(5) = sSQL(5) & "COUNTRY_RTX_WD,"
                sSQL(5) = sSQL(5) & "CAP_RTX_AWC,"
                sSQL(5) = sSQL(5) & "PROV_RTX_SIG_AWC,"
                sSQL(5) = sSQL(5) & "REG_RTX_SIG_AWC,"
                sSQL(5) = sSQL(5) & "COUNTRY_RTX_AWC,"
                sSQL(5) = sSQL(5) & "ITA_ESTERO,"
                sSQL(5) = sSQL(5) & "ABIL_NAZ,"
                sSQL(5) = sSQL(5) & "ABIL_ITA,"
                sSQL(5) = sSQL(5) & "ABIL_WD,"
                sSQL(5) = sSQL(5) & "ABIL_AWC,"
                sSQL(5) = sSQL(5) & "ABIL_SOSPESA,"
                sSQL(5) = sSQL(5) & "AT_NOAT,"
                sSQL(5) = sSQL(5) & "E_MAIL_1,"
                sSQL(5) = sSQL(5) & "E_MAIL_2,"
                sSQL(5) = sSQL(5) & "PRIMI_20_NAZ,"
                sSQL(5) = sSQL(5) & "PRIMI_20_ITA,"
                sSQL(5) = sSQL(5) & "ANNO_VAL,"
                sSQL(5) = sSQL(5) & "CQ_ZONE,"
                sSQL(5) = sSQL(5) & "AT_CONT,"
                sSQL(5) = sSQL(5) & "CONT_DESC"
                ' The VALUES list must stay in the same order as the 41 columns above. The four
                ' transmission groups (NAZ, IT, WD, AWC) all take slots 13, 3, 5 and 7, so they
                ' receive the same province, region and country.
                sSQL(5) = sSQL(5) & ") VALUES ("
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(Trim(lbl_Call_Log.Text)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(Trim(lbl_C_i.Text)) & "',"
                ' Prefix, unit and year are written as bare numbers through CInt. Each of these
                ' must hold integer text, or CInt throws before the insert runs.
                sSQL(5) = sSQL(5) & CInt(lbl_P_I.Text) & ","
                sSQL(5) = sSQL(5) & CInt(lbl_U_I.Text) & ","
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(0)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(1)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(12)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(2)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(4)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(6)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(13)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(3)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(5)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(7)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(13)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(3)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(5)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(7)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(13)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(3)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(5)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(7)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(13)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(3)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(5)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(7)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(16)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(18)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(19)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(20)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(21)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(22)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(24)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(14)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(15)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(31)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(32)) & "',"
                sSQL(5) = sSQL(5) & CInt(X_Insert_S(23)) & ","
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(30)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(28)) & "',"
                sSQL(5) = sSQL(5) & "'" & Sql_Txt(X_Insert_S(29)) & "')"
            Case 6

            Case 7

            Case 12
                ' Example: prefix "1" gives "SELECT * FROM PROV_ITA WHERE PREFIX = 1 AND PROV_SIG
                ' <> 'IE'".
                sSQL(12) = "SELECT * FROM PROV_ITA WHERE PREFIX = " & CInt(Trim(lbl_P_I.Text)) & " "
                sSQL(12) = sSQL(12) & "AND PROV_SIG <> 'IE'"

            Case 13
                sSQL(13) = "SELECT * FROM PROV_ITA WHERE PREFIX = " & CInt(Trim(lbl_P_I.Text)) & " "
            Case 14

            Case 15
                sSQL(15) = "SELECT * FROM NOMI_OPER "
                sSQL(15) = sSQL(15) & "WHERE NAME = @NAME"


        End Select
    End Sub

    Private Sub Assegna_Img()
        btn_Sav_M.Image = My.Resources.Resources.Save_01
        btn_Clear_M.Image = My.Resources.Resources.del_01
        btn_Exi_M.Image = My.Resources.Resources.Exit_07
    End Sub

    ''' <summary>
    ''' Fills both province combos from the prefix. Prefixes 1 and 165 read PROV_SIG rows from
    ''' PROV_ITA, and prefix 1 leaves out IE. Prefix 15 offers TI and IE with nothing selected.
    ''' Prefixes 36 and 138 offer a single preselected code. Any other prefix offers only IE,
    ''' preselected. Both lists are cleared first, so repeated calls do not duplicate items.
    ''' </summary>
    Private Sub Carica_Prov_Cmb()

        Dim sr As SqlCeDataReader
        Dim X_Prov As String = ""
        cmb_Pvre.Items.Clear()
        cmb_Pvrt.Items.Clear()

        Select Case CInt(lbl_P_I.Text)
            Case Is = 1
                Crea_sSQL(12)

                X_Cmd = New SqlCeCommand(sSQL(12), X_Con_Dbg)
                ' Closing first means each query starts from a freshly opened connection. The
                ' connection is left open after reading.
                X_Con_Dbg.Close()

                If X_Con_Dbg.State = ConnectionState.Closed Then
                    X_Con_Dbg.Open()
                End If

                sr = X_Cmd.ExecuteReader()

                Do While sr.Read()

                    X_Prov = sr("PROV_SIG").ToString
                    cmb_Pvre.Items.Add(X_Prov)
                    cmb_Pvrt.Items.Add(X_Prov)

                Loop
                sr.Close()

            Case Is = 15
                cmb_Pvre.Items.Add("TI")
                cmb_Pvrt.Items.Add("TI")
                cmb_Pvre.Items.Add("IE")
                cmb_Pvrt.Items.Add("IE")

            Case Is = 36
                cmb_Pvre.Items.Add("SM")
                cmb_Pvrt.Items.Add("SM")
                cmb_Pvre.Text = "SM"
                cmb_Pvrt.Text = "SM"

            Case Is = 138
                cmb_Pvre.Items.Add("CV")
                cmb_Pvrt.Items.Add("CV")
                cmb_Pvre.Text = "CV"
                cmb_Pvrt.Text = "CV"

            Case Is = 165
                Crea_sSQL(13)

                X_Cmd = New SqlCeCommand(sSQL(13), X_Con_Dbg)
                X_Con_Dbg.Close()

                If X_Con_Dbg.State = ConnectionState.Closed Then
                    X_Con_Dbg.Open()
                End If

                sr = X_Cmd.ExecuteReader()

                Do While sr.Read()

                    X_Prov = sr("PROV_SIG").ToString
                    cmb_Pvre.Items.Add(X_Prov)
                    cmb_Pvrt.Items.Add(X_Prov)

                Loop
                sr.Close()

            Case Else
                cmb_Pvre.Items.Add("IE")
                cmb_Pvrt.Items.Add("IE")
                cmb_Pvre.Text = "IE"
                cmb_Pvrt.Text = "IE"
        End Select

    End Sub

    ''' <summary>
    ''' Refills one combo: 1 for residence, 2 for transmission. Any other value clears neither combo
    ''' and adds to neither. The extra WHERE clause and ORDER BY are appended straight after the
    ''' text Crea_sSQL(12) built.
    ''' </summary>
    Private Sub Carica_Cmb_Prov(ByVal X_Sc As Integer)

        Select Case X_Sc
            Case 1
                cmb_Pvre.Items.Clear()
                cmb_Pvre.Text = ""
            Case 2
                cmb_Pvrt.Items.Clear()
                cmb_Pvrt.Text = cmb_Pvrt.SelectedText.ToString
            Case Else

        End Select


        Dim sr As SqlCeDataReader
        Dim X_Prov As String = ""
        Crea_sSQL(12)

        Select Case X_Sc
            Case 1
                sSQL(12) = sSQL(12) & "WHERE PREFIX = " & CInt(Trim(lbl_P_I.Text))
            Case 2
                sSQL(12) = sSQL(12) & "WHERE PROV_SIG <> 'IE' "
        End Select
        sSQL(12) = sSQL(12) & "ORDER BY PROV_SIG"

        X_Cmd = New SqlCeCommand(sSQL(12), X_Con_Dbg)
        X_Con_Dbg.Close()

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        sr = X_Cmd.ExecuteReader()

        Do While sr.Read()

            X_Prov = sr("PROV_SIG").ToString
            Select Case X_Sc
                Case 1
                    cmb_Pvre.Items.Add(X_Prov)
                Case 2
                    cmb_Pvrt.Items.Add(X_Prov)
            End Select


        Loop
        sr.Close()
    End Sub

    ''' <summary>
    ''' Looks up the region code for the province held in X_Reg_Cer and writes it to the residence
    ''' label (X_Sc 1) or the transmission label (X_Sc 2). Nothing is bound as "". With no matching
    ''' row, the label keeps its old text; with several rows, the last one wins.
    ''' </summary>
    Public Sub Legge_Region(ByVal X_Sc As Integer)
        Dim sr As SqlCeDataReader


        Crea_sSQL(3)

        X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@PROV_SIG", If(X_Reg_Cer, ""))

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
        X_Con_Dbg.Close()


    End Sub

    Private Sub cmb_Pvre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Pvre.SelectedIndexChanged
        ' The residence province is also copied into the transmission combo, so both match unless
        ' the user changes the second.
        X_Reg_Cer = Me.cmb_Pvre.Text
        cmb_Pvrt.Text = Me.cmb_Pvre.Text
        ' IE sets Cmb_Ite to "Y" and any other province sets it to "N", before the flags are
        ' recomputed below.
        If Me.cmb_Pvre.Text = "IE" Then
            Cmb_Ite.Text = "Y"
        Else
            Cmb_Ite.Text = "N"
        End If

        Legge_Region(1)
        Assegna_Abilitazioni(lbl_P_I.Text, lbl_C_i.Text, lbl_U_I.Text, Cmb_Ite.Text, lbl_O_I.Text)
        cmb_Pvrt.Focus()
    End Sub

    Private Sub cmb_Pvrt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Pvrt.SelectedIndexChanged
        ' Same lookup for the transmission province. Focus then moves to Save.
        X_Reg_Cer = Me.cmb_Pvrt.Text
        Legge_Region(2)
        Assegna_Abilitazioni(lbl_P_I.Text, lbl_C_i.Text, lbl_U_I.Text, Cmb_Ite.Text, lbl_O_I.Text)

        btn_Sav_M.Focus()

    End Sub

    ''' <summary>
    ''' Filters typing in the operator name. Each key is made upper case. Letters A to Z always
    ''' pass. Backspace, space, period and apostrophe pass only when the box is not empty, and the
    ''' last three are rejected when the character left of the caret is the same one. Enter moves
    ''' focus to the gender box. The listed codes above 127 pass unchanged. Anything else is
    ''' replaced with character 0.
    ''' </summary>
    Private Sub txt_Oper_I_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Oper_I.KeyPress

        Dim ch As Short

        e.KeyChar = UCase(e.KeyChar)
        ch = Asc(e.KeyChar)
        ' At the start of the box, or with the caret at position 0, there is no previous
        ' character, so "" is used.
        X_Last_chr = If(txt_Oper_I.SelectionStart > 0, txt_Oper_I.Text.Substring(txt_Oper_I.SelectionStart - 1, 1), "")

        If ch = 8 And txt_Oper_I.TextLength > 0 Then
            e.KeyChar = Chr(ch)
        ElseIf ch = 13 And txt_Oper_I.TextLength > 0 Then

            txt_Gen_M.Focus()

        ElseIf ch = 32 And txt_Oper_I.TextLength > 0 Then
            If X_Last_chr = Chr(ch) Then
                ch = 0
            End If
            e.KeyChar = Chr(ch)

        ElseIf ch = 46 And txt_Oper_I.TextLength > 0 Then
            If X_Last_chr = Chr(ch) Then
                ch = 0
            End If
            e.KeyChar = Chr(ch)
        ElseIf ch = 39 And txt_Oper_I.TextLength > 0 Then
            If X_Last_chr = Chr(ch) Then
                ch = 0
            End If
            e.KeyChar = Chr(ch)
        ElseIf ch > 64 And ch < 91 Then

            e.KeyChar = Chr(ch)
        ElseIf ch = 200 Or ch = 201 Then

            e.KeyChar = Chr(ch)

        ElseIf ch = 192 Or ch = 204 Then

            e.KeyChar = Chr(ch)
        ElseIf ch = 210 Or ch = 217 Then

            e.KeyChar = Chr(ch)
        Else
            ch = 0
            e.KeyChar = Chr(ch)
        End If
    End Sub

    Private Sub txt_Oper_I_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper_I.TextChanged

        ' Every change to the name, including those made in code by F3, F4 and Save, triggers a
        ' NOMI_OPER lookup.
        X_Nome = txt_Oper_I.Text

        Legge_Nome()
    End Sub

    ''' <summary>
    ''' Looks up the trimmed name in NOMI_OPER and writes CODE_NAME from the last matching row into
    ''' the gender box. With no match the gender box is set to "", which is why code that sets a
    ''' name sets the gender afterwards.
    ''' </summary>
    Private Sub Legge_Nome()
        Dim sr As SqlCeDataReader
        Dim X_Nome_t As String = ""

        Crea_sSQL(15)
        X_Cmd = New SqlCeCommand(sSQL(15), X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@NAME", Trim(X_Nome))

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        sr = X_Cmd.ExecuteReader()

        Do While sr.Read()


            X_Nome_t = sr("CODE_NAME").ToString


        Loop
        sr.Close()
        X_Cmd.Dispose()
        txt_Gen_M.Text = X_Nome_t


    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first empty one, setting X_Error and
    ''' code 1 (residence province), 2 (transmission province), 3 (gender) or 4 (Cmb_Ite). All
    ''' filled leaves X_Error False and the code 0.
    ''' </summary>
    Private Sub Controllo_Insert()
        X_Error = False
        X_Er_Num = 0
        If cmb_Pvre.Text = "" Then


            X_Error = True
            X_Er_Num = 1


            Exit Sub
        End If

        If cmb_Pvrt.Text = "" Then


            X_Error = True
            X_Er_Num = 2


            Exit Sub
        End If

        If txt_Gen_M.Text = "" Then

            X_Error = True
            X_Er_Num = 3
            Exit Sub
        End If

        If Cmb_Ite.Text = "" Then
            X_Error = True
            X_Er_Num = 4
            Exit Sub
        End If

        'esco da Sub senza messaggi d'errore
    End Sub

    ''' <summary>
    ''' Copies the controls and fixed values into X_Insert_S for Crea_sSQL(5). The repeated group
    ''' writes the same four slots again with the same values, so the result is the same as writing
    ''' them once.
    ''' </summary>
    Private Sub Assegna_Insert()

        X_Insert_S(0) = txt_Oper_I.Text
        X_Insert_S(1) = txt_Gen_M.Text
        X_Insert_S(12) = "N"
        X_Insert_S(2) = cmb_Pvre.Text
        X_Insert_S(4) = lbl_Reg_Re_I.Text
        X_Insert_S(6) = lbl_Coun_Lm.Text
        X_Insert_S(13) = "N"
        X_Insert_S(3) = cmb_Pvrt.Text
        X_Insert_S(5) = lbl_Reg_Rt_I.Text
        X_Insert_S(7) = lbl_Coun_Lm.Text
        X_Insert_S(13) = "N"
        X_Insert_S(3) = cmb_Pvrt.Text
        X_Insert_S(5) = lbl_Reg_Rt_I.Text
        X_Insert_S(7) = lbl_Coun_Lm.Text
        X_Insert_S(13) = "N"
        X_Insert_S(3) = cmb_Pvrt.Text
        X_Insert_S(5) = lbl_Reg_Rt_I.Text
        X_Insert_S(7) = lbl_Coun_Lm.Text
        X_Insert_S(13) = "N"
        X_Insert_S(3) = cmb_Pvrt.Text
        X_Insert_S(5) = lbl_Reg_Rt_I.Text
        X_Insert_S(7) = lbl_Coun_Lm.Text

        X_Insert_S(16) = Cmb_Ite.Text

        X_Insert_S(18) = lbl_Naz.Text
        X_Insert_S(19) = lbl_Ita.Text
        X_Insert_S(20) = lbl_Wd.Text
        X_Insert_S(21) = lbl_Awc.Text
        ' The lbl_As flag is stored in slot 22, which goes to ABIL_SOSPESA.
        X_Insert_S(22) = lbl_As.Text

        X_Insert_S(24) = "A"
        X_Insert_S(14) = "N"
        X_Insert_S(15) = "N"

        X_Insert_S(31) = "N"
        X_Insert_S(32) = "N"
        ' This slot is turned into a number with CInt when the insert is built.
        X_Insert_S(23) = lbl_Year_I.Text
        X_Insert_S(30) = lbl_Zone.Text
        X_Insert_S(28) = lbl_Cq_C.Text
        X_Insert_S(29) = lbl_Desc_Contin.Text


    End Sub

    ''' <summary>
    ''' Runs the INSERT built from X_Insert_S, so Assegna_Insert must have run first. The connection
    ''' is not closed here; FormClosed closes it.
    ''' </summary>
    Private Sub Salva_Inserim()

        Crea_sSQL(5)

        X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        X_Cmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Accepts only F or M, clearing the box first so it holds a single letter. Backspace works
    ''' only when the box has text. Enter with text moves focus to the residence province. Any other
    ''' key is replaced with character 0.
    ''' </summary>
    Private Sub txt_Gen_M_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Gen_M.KeyPress
        Dim ch As Short

        e.KeyChar = UCase(e.KeyChar)
        ch = Asc(e.KeyChar)

        If ch = 8 And txt_Gen_M.TextLength > 0 Then
            e.KeyChar = Chr(ch)
        ElseIf ch = 13 And txt_Gen_M.TextLength > 0 Then
            ch = 0
            cmb_Pvre.Focus()

        ElseIf ch = 70 Or ch = 77 Then

            txt_Gen_M.Text = ""
            e.KeyChar = Chr(ch)
        Else
            ch = 0
            e.KeyChar = Chr(ch)
        End If
    End Sub

    Private Sub txt_Gen_M_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Gen_M.TextChanged

    End Sub

    Private Sub Cmb_Ite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Ite.SelectedIndexChanged
        ' Changing the Italian-abroad choice affects slots 1 and 2, so the flags are recomputed.
        Assegna_Abilitazioni(lbl_P_I.Text, lbl_C_i.Text, lbl_U_I.Text, Cmb_Ite.Text, lbl_O_I.Text)
    End Sub
End Class
