' Shows the participants stored in the general directory database in a grid, and lets the user
' filter them with radio buttons, with the province, region and prefix combos, and by operator
' name or unit number. Every trigger follows one path. It sets X_Rdb and the match flags, then
' calls Crea_sSQL to build the statement into a slot of sSQL. The caller copies that slot into
' X_sSQL(0), and Show_Data runs it, binds @X_Par from X_Par_Val, formats the columns by index and
' colours the rows. The form's screen position is kept in the POS_FORM table of a second database:
' it is read on load and written back on close. Closing from the title bar is refused until the
' exit button sets X_Esci.
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Math
Imports System.Drawing.Drawing2D

Public Class frm_Partecip
    ''' <summary>
    ''' Connection to the database holding DIR_GEN and PROV_ITA. Carica_Cmb and Show_Data open it
    ''' only if it is closed and leave it open; it is closed only in FormClosed.
    ''' </summary>
    Dim X_Con_Dbg As SqlCeConnection = New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Connection to the database holding POS_FORM. Legge_Pos and Salva_Pos each open it and close
    ''' it again around their single command.
    ''' </summary>
    Dim X_Con_Ita As SqlCeConnection = New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Set to True only by btn_Exi_Click. While it is False, FormClosing cancels any close the user
    ''' starts from the window itself.
    ''' </summary>
    Dim X_Esci As Boolean
    Dim X_Pos_X, X_Pos_Y As Integer
    Dim X_Form_Pos_X, X_Form_Pos_Y As Integer
    Dim X_Pos_Form_X, X_Pos_Form_Y As Integer
    ''' <summary>
    ''' Key of this form's row in POS_FORM, pasted into both the read (case 10) and the update (case
    ''' 11) built by Crea_sSQL.
    ''' </summary>
    Dim X_Form_Num As Integer = 20
    ''' <summary>
    ''' One slot per Crea_sSQL case, filled at the index matching the case number. Slot 1 is shared
    ''' by every X_Rdb variant of case 1, so each call overwrites the previous filter.
    ''' </summary>
    Dim sSQL(13) As String  ' x Comandi di Select 
    ''' <summary>
    ''' Slot 0 holds the statement Show_Data executes. Callers must copy the chosen sSQL slot here
    ''' before calling Show_Data.
    ''' </summary>
    Dim X_sSQL(1) As String  ' x Comandi di Select 
    Dim X_Par_Val As String = ""  ' valore del parametro @X_Par
    Dim cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    ''' <summary>
    ''' Thirteen slots, one per column of the DIR_GEN selects. dgv_Part_CellClick writes one slot
    ''' per grid column, so the grid must never carry more than 13 columns.
    ''' </summary>
    Dim X_Row(12) As String
    Dim X_p_C, X_c_C, X_u_C, X_o_C As Boolean
    Dim X_Val_Cer As Integer = 0
    ''' <summary>
    ''' Wildcard flags for the operator search. A puts % before the text and B puts it after; both
    ''' together give a contains match, and neither gives an exact OPER = match.
    ''' </summary>
    Dim X_Like_A, X_Like_B As Boolean
    Dim X_Ma_Mp As String = "="
    ''' <summary>
    ''' Comparison operator pasted directly into the unit query. The unit labels only ever assign
    ''' "=", "&gt;" or "&lt;".
    ''' </summary>
    Dim X_Ma_Mu As String = "="
    Dim X_Select As Boolean = False
    ''' <summary>
    ''' Selects the case-1 variant in Crea_sSQL and the search in btn_Find_P_Click: 0 all, 1 P20, 2
    ''' and 3 award lists, 4 province, 5 region, 6 prefix, 7 non-AT, 8 operator name, 9 unit. It
    ''' must be set before Crea_sSQL is called.
    ''' </summary>
    Dim X_Rdb As Integer = 0
    '
    '----------------------------------------------------------------
    ' Chiude Connessione x Uscita
    '----------------------------------------------------------------
    Private Sub frm_Partecip_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Position is saved first, from X_Pos_Form_X/Y. Those values are filled by
        ' LocationChanged, which also fires when Legge_Pos places the form, so the loaded position
        ' is written back even if the user never moved the window.
        Salva_Pos()
        X_Con_Ita.Close()
        X_Con_Dbg.Close()
        Me.Dispose()
    End Sub
    '
    Private Sub frm_Partecip_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only UserClosing is blocked. Closes for other reasons, such as application exit or
        ' system shutdown, are allowed through even while X_Esci is False.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    '
    Private Sub frm_Partecip_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case e.Control And Keys.F1 'Apre Il File di Help 
                Apre_CHM("Introduzione.htm", Me)

            Case Keys.F1 'Apre Il File di Help 
                Apre_CHM("Partecipanti.htm", Me)

            ' The F2, F9 and Esc keys reuse the button handlers, so the keyboard and the buttons
            ' follow exactly the same path.
            Case Keys.F2 ' Esce
                btn_Exi_Click(sender, e)

            ' F9 searches using whatever X_Rdb currently holds; only the values 8 and 9 make
            ' btn_Find_P_Click run a query.
            Case Keys.F9
                btn_Find_P_Click(sender, e)

            Case Keys.Escape
                btn_Cle_Click(sender, e)

            Case Else

        End Select
    End Sub
    '
    '
    '-------------------------------------------------------------------
    ' Carica inizialmente L'elenco Completo e Carica la Combo 
    '-------------------------------------------------------------------
    Private Sub frm_Partecip_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Records the starting location in the shared X_Agg_Pos_X/Y; LocationChanged keeps these
        ' values current afterwards.
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y

        ' Order matters here. The position is restored and the combos are filled before rdb_all is
        ' checked, because checking it fires rdb_all_CheckedChanged, which immediately runs the
        ' full query on X_Con_Dbg.
        Legge_Pos()
        Legge_Aggior()
        Assegna_Img()
        Carica_Cmb()
        ' Checking this button is what loads the initial full list, through
        ' rdb_all_CheckedChanged. The load happens only when the state actually changes to
        ' checked.
        rdb_all.Checked = True
        cmb_Pref.Focus()
        ' X_Color selects the colour theme. The same flag decides in frm_Partecip_Paint whether
        ' the gradient background is drawn.
        If X_Color = True Then
            Pan_Ric.BackColor = Color.GreenYellow
        Else
            Pan_Ric.BackColor = Color.Transparent
        End If
    End Sub
    '
    '-------------------------------------------------------------------
    ' Re Position  Form
    '-------------------------------------------------------------------
    Private Sub frm_Partecip_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Keeps both position pairs in step. X_Pos_Form_X/Y are the values Crea_sSQL(11) writes
        ' when the form closes.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub
    '
    Private Sub frm_Partecip_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color = True Then
            ' The vertical gradient runs from yellow at the top to green at the bottom edge of the
            ' form. The brush is disposed straight after the fill.
            Dim objectBrush As New LinearGradientBrush(New Point(0, 0), _
                                New Point(0, Me.Height), Color.Yellow, Color.Green)
            e.Graphics.FillRectangle(objectBrush, 0, 0, Me.Width, Me.Height)
            objectBrush.Dispose()
        End If
    End Sub
    '
    '-------------------------------------------------------------------
    ' Cambio Size of Monitor
    '-------------------------------------------------------------------
    Private Sub frm_Partecip_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a repaint, so the gradient is stretched again to the new height and width.
        Me.Invalidate()
    End Sub
    '
    '--------------------------------------------------------------------
    ' CLEAR e Esce
    '--------------------------------------------------------------------
    Private Sub btn_Cle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cle.Click
        ' Rechecking rdb_all reloads the full list, but only when it was not already checked.
        rdb_all.Checked = True
        lbl_Staz.Text = ""
        lbl_Ope_St.Text = ""
        lbl_Gen_St.Text = ""
        lbl_Pv_R.Text = ""
        lbl_Re_R.Text = ""
        lbl_Pv_Rt.Text = ""
        lbl_Re_Rt.Text = ""

        lbl_Abil_Sos.Text = ""

        cmb_Prov.Text = ""
        cmb_Reg.Text = ""
        cmb_Pref.Text = ""

        ' These two calls reset the unit comparison to "=" and the name match to exact. Each
        ' returns early without changing its flags when its label is already blue.
        lbl_Uni_U_Click(sender, e)

        lbl_Ope_U_Click(sender, e)
        txt_Uni_L.Text = ""
        txt_Ope_P.Text = ""
    End Sub
    '
    '---------------------------------------------------------------------
    ' Riapertura dopo il CLS in UpLod
    '---------------------------------------------------------------------
    Public Sub btn_Exi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exi.Click
        ' X_Esci must be set before Close, otherwise FormClosing cancels the close. The method is
        ' Public, so other code can close the form the same way.
        X_Esci = True
        Me.Close()
    End Sub
    '
    '--------------------------------------------------------------
    ' Carica TUTTI I Partecipanti
    '---------------------------------------------------------------
    Private Sub rdb_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_all.CheckedChanged
        ' Each radio handler acts only when its own button becomes checked. Unchecking the other
        ' buttons fires their handlers too, but those exit because their Checked is False, so only
        ' one query runs.
        If rdb_all.Checked = True Then
            cmb_Pref.Text = ""
            cmb_Prov.Text = ""
            cmb_Reg.Text = ""
            txt_Ope_P.Text = ""
            txt_Uni_L.Text = ""
            rdb_P20.Checked = False
            rdb_Ap.Checked = False
            rdb_Ar.Checked = False
            X_Rdb = 0   ' etichetta Tutti x Valutaz. Display  
            X_Select = False
            ' Crea_sSQL(1) branches on X_Rdb, which is why X_Rdb is assigned above before this
            ' call.
            Crea_sSQL(1)
            X_sSQL(0) = sSQL(1)
            Show_Data()
        End If
    End Sub
    '
    Private Sub rdb_P20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_P20.CheckedChanged
        ' Same path as rdb_all, with X_Rdb 1, which adds the PRIMI_20_ITA = 'Y' filter.
        If rdb_P20.Checked = True Then
            cmb_Pref.Text = ""
            cmb_Prov.Text = ""
            cmb_Reg.Text = ""
            txt_Ope_P.Text = ""
            txt_Uni_L.Text = ""
            rdb_all.Checked = False
            rdb_Ap.Checked = False
            rdb_Ar.Checked = False
            X_Rdb = 1   ' etichetta P20 x Valutaz. Display
            X_Select = True
            Crea_sSQL(1)
            X_sSQL(0) = sSQL(1)
            Show_Data()
        End If
    End Sub
    '
    '--------------------------------------------------------------
    ' Carica tutti i Partecipanti dopo Award Provinciali
    '---------------------------------------------------------------
    Private Sub rdb_Ap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_Ap.CheckedChanged
        If rdb_Ap.Checked = True Then
            cmb_Pref.Text = ""
            cmb_Prov.Text = ""
            cmb_Reg.Text = ""
            txt_Ope_P.Text = ""
            txt_Uni_L.Text = ""
            rdb_all.Checked = False
            rdb_P20.Checked = False
            rdb_Ar.Checked = False
            X_Rdb = 2   ' etichetta _Ap P x Valutaz. Display  
            X_Select = True

            Crea_sSQL(1)
            X_sSQL(0) = sSQL(1)
            Show_Data()
        End If
    End Sub
    '
    '--------------------------------------------------------------
    ' Carica tutti i Partecipanti dopo Award Regionali
    '---------------------------------------------------------------
    Private Sub rdb_Ar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_Ar.CheckedChanged
        If rdb_Ar.Checked = True Then
            cmb_Pref.Text = ""
            cmb_Prov.Text = ""
            cmb_Reg.Text = ""
            txt_Ope_P.Text = ""
            txt_Uni_L.Text = ""
            rdb_all.Checked = False
            rdb_P20.Checked = False
            rdb_Ap.Checked = False
            X_Rdb = 3   ' etichetta _Ar P x Valutaz. Display  
            X_Select = True
            Crea_sSQL(1)
            X_sSQL(0) = sSQL(1)
            Show_Data()
        End If
    End Sub
    '
    '----------------------------------------------------------------------------------
    ' COMANDO SQL
    '
    ' scelta X_Sc 
    '
    '   1: Show A.i.
    '   2: Show Tutto con Operatore
    '  
    '
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)


        ' Only builds statement text; nothing is executed here. All case-1 variants return the
        ' same 13 columns in the same order, which Show_Data relies on when it formats columns by
        ' index; variant 1 reads REG_RTX_SIG_NAZ in position 4.
        Select Case X_Sc
            Case 0  '*******************************************************************************'

            Case 1  ' Show A.i.
                Select Case X_Rdb
                    Case 0  'Partecipanti Tutti 
                        ' Every participant list keeps ABIL_ITA = 'Y', ABIL_SOSPESA = 'N' and UNIT
                        ' > 0, and orders by CLUB, then PREFIX, then UNIT.
                        sSQL(1) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_IT,REG_RTX_SIG_IT,COUNTRY_RTX_IT,"
                        sSQL(1) = sSQL(1) & "ABIL_ITA,ABIL_SOSPESA,PRIMI_20_ITA,PREFIX,UNIT,PROV_RES_SIG,REG_RES_SIG FROM DIR_GEN "
                        sSQL(1) = sSQL(1) & "WHERE ABIL_ITA = 'Y' "
                        sSQL(1) = sSQL(1) & "AND ABIL_SOSPESA = 'N' "
                        sSQL(1) = sSQL(1) & "AND UNIT > 0 "
                        sSQL(1) = sSQL(1) & "ORDER BY CLUB,PREFIX,UNIT"
                    Case 1  'Partecipanti Primi 20
                        sSQL(1) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_IT,REG_RTX_SIG_NAZ,COUNTRY_RTX_IT,"
                        sSQL(1) = sSQL(1) & "ABIL_ITA,ABIL_SOSPESA,PRIMI_20_ITA,PREFIX,UNIT,PROV_RES_SIG,REG_RES_SIG FROM DIR_GEN "
                        sSQL(1) = sSQL(1) & "WHERE ABIL_ITA = 'Y' "
                        sSQL(1) = sSQL(1) & "AND ABIL_SOSPESA = 'N' "
                        sSQL(1) = sSQL(1) & "AND UNIT > 0 "
                        sSQL(1) = sSQL(1) & "AND PRIMI_20_ITA = 'Y' "
                        sSQL(1) = sSQL(1) & "ORDER BY CLUB,PREFIX,UNIT"

                    Case 2  'Award Provinciali

                    Case 3  'Award Regionali

                    Case 4  'Province
                        sSQL(1) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_IT,REG_RTX_SIG_IT,COUNTRY_RTX_IT,"
                        sSQL(1) = sSQL(1) & "ABIL_ITA,ABIL_SOSPESA,PRIMI_20_ITA,PREFIX,UNIT,PROV_RES_SIG,REG_RES_SIG FROM DIR_GEN "
                        sSQL(1) = sSQL(1) & "WHERE ABIL_ITA = 'Y' "
                        sSQL(1) = sSQL(1) & "AND ABIL_SOSPESA = 'N' "
                        sSQL(1) = sSQL(1) & "AND UNIT > 0 "
                        ' The province is passed as a parameter rather than pasted into the text.
                        ' Its value is the trimmed combo text, so " MI " is bound as "MI".
                        sSQL(1) = sSQL(1) & "AND PROV_RTX_SIG_IT = @X_Par "
                        X_Par_Val = Trim(cmb_Prov.Text)
                        sSQL(1) = sSQL(1) & "ORDER BY CLUB,PREFIX,UNIT"

                    Case 5  'Regioni
                        sSQL(1) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_IT,REG_RTX_SIG_IT,COUNTRY_RTX_IT,"
                        sSQL(1) = sSQL(1) & "ABIL_ITA,ABIL_SOSPESA,PRIMI_20_ITA,PREFIX,UNIT,PROV_RES_SIG,REG_RES_SIG FROM DIR_GEN "
                        sSQL(1) = sSQL(1) & "WHERE ABIL_ITA = 'Y' "
                        sSQL(1) = sSQL(1) & "AND ABIL_SOSPESA = 'N' "
                        sSQL(1) = sSQL(1) & "AND UNIT > 0 "
                        sSQL(1) = sSQL(1) & "AND REG_RTX_SIG_IT = @X_Par "
                        X_Par_Val = Trim(cmb_Reg.Text)
                        sSQL(1) = sSQL(1) & "ORDER BY CLUB,PREFIX,UNIT"

                    Case 6  'Prefix ITA
                        sSQL(1) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_IT,REG_RTX_SIG_IT,COUNTRY_RTX_IT,"
                        sSQL(1) = sSQL(1) & "ABIL_ITA,ABIL_SOSPESA,PRIMI_20_ITA,PREFIX,UNIT,PROV_RES_SIG,REG_RES_SIG FROM DIR_GEN "
                        sSQL(1) = sSQL(1) & "WHERE ABIL_ITA = 'Y' "
                        sSQL(1) = sSQL(1) & "AND ABIL_SOSPESA = 'N' "
                        sSQL(1) = sSQL(1) & "AND UNIT > 0 "
                        ' The prefix is converted with CInt and pasted into the text, so the combo
                        ' text must be numeric. Its items come from the PREFIX query, typing into
                        ' it is suppressed, and its SelectedIndexChanged handler skips empty text.
                        sSQL(1) = sSQL(1) & "AND PREFIX = " & CInt(Trim(cmb_Pref.Text)) & " "
                        sSQL(1) = sSQL(1) & "ORDER BY CLUB,PREFIX,UNIT"

                    Case 7  'Non AT
                        sSQL(1) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_IT,REG_RTX_SIG_IT,COUNTRY_RTX_IT,"
                        sSQL(1) = sSQL(1) & "ABIL_ITA,ABIL_SOSPESA,PRIMI_20_ITA,PREFIX,UNIT,PROV_RES_SIG,REG_RES_SIG FROM DIR_GEN "
                        sSQL(1) = sSQL(1) & "WHERE ABIL_ITA = 'Y' "
                        sSQL(1) = sSQL(1) & "AND ABIL_SOSPESA = 'N' "
                        sSQL(1) = sSQL(1) & "AND UNIT > 0 "
                        ' The non-AT list adds AT_NOAT = 'N' to the common filters.
                        sSQL(1) = sSQL(1) & "AND AT_NOAT = 'N' "
                        sSQL(1) = sSQL(1) & "ORDER BY CLUB,PREFIX,UNIT"
                End Select

            Case 2  ' Show Tutto
                sSQL(2) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_WD,REG_RTX_SIG_WD,COUNTRY_RTX_WD,"
                sSQL(2) = sSQL(2) & "ABIL_WD,ABIL_SOSPESA,ITA_ESTERO,STAZ_ONOR,CQ_ZONE,AT_CONT,CONT_DESC FROM DIR_GEN "
                sSQL(2) = sSQL(2) & "WHERE PREFIX > 0 "
                sSQL(2) = sSQL(2) & "AND CLUB <> 'AT' "
                sSQL(2) = sSQL(2) & "ORDER BY CLUB,PREFIX,UNIT"

            Case 3
                ' Fills the province combo with every PROV_ITA row except those whose PROV_SIG is
                ' 'XX'.
                sSQL(3) = "SELECT * FROM PROV_ITA "
                sSQL(3) = sSQL(3) & "WHERE PROV_SIG <> 'XX' "
                sSQL(3) = sSQL(3) & "ORDER BY PROV_SIG"


            Case 4
                ' DISTINCT gives each region code once, although many provinces share it.
                sSQL(4) = "SELECT DISTINCT REG_SIG FROM PROV_ITA "
                sSQL(4) = sSQL(4) & "WHERE PROV_SIG <> 'XX' "
                sSQL(4) = sSQL(4) & "ORDER BY REG_SIG"

            Case 5
                ' Only prefixes that have an enabled, non-suspended participant are offered,
                ' matching the filters applied by the case-1 prefix query.
                sSQL(5) = "SELECT DISTINCT PREFIX FROM DIR_GEN WHERE PREFIX > 0 "
                sSQL(5) = sSQL(5) & "AND ABIL_SOSPESA = 'N' "
                sSQL(5) = sSQL(5) & "AND ABIL_ITA = 'Y' "
                sSQL(5) = sSQL(5) & "ORDER BY PREFIX"

            Case 8  ' Find singolo Partecipante Nat.
                sSQL(8) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_IT,REG_RTX_SIG_IT,COUNTRY_RTX_IT,"
                sSQL(8) = sSQL(8) & "ABIL_ITA,ABIL_SOSPESA,PRIMI_20_ITA,PREFIX,UNIT,PROV_RES_SIG,REG_RES_SIG FROM DIR_GEN "
                sSQL(8) = sSQL(8) & "WHERE ABIL_ITA = 'Y' "
                sSQL(8) = sSQL(8) & "AND ABIL_SOSPESA = 'N' "
                sSQL(8) = sSQL(8) & "AND UNIT > 0 "

                ' These four branches cover every combination of the two flags exactly once.
                ' Example with text "ROS": A only binds "%ROS" (ends with ROS), B only binds
                ' "ROS%" (starts with it), both bind "%ROS%", and neither gives OPER = 'ROS'.
                If X_Like_A = True And X_Like_B = False Then
                    sSQL(8) = sSQL(8) & "AND OPER LIKE @X_Par "
                    X_Par_Val = "%" & Trim(txt_Ope_P.Text)
                End If

                If X_Like_B = True And X_Like_A = False Then
                    sSQL(8) = sSQL(8) & "AND OPER LIKE @X_Par "
                    X_Par_Val = Trim(txt_Ope_P.Text) & "%"
                End If

                If X_Like_A = True And X_Like_B = True Then
                    sSQL(8) = sSQL(8) & "AND OPER LIKE @X_Par "
                    X_Par_Val = "%" & Trim(txt_Ope_P.Text) & "%"
                End If

                If X_Like_A = False And X_Like_B = False Then
                    sSQL(8) = sSQL(8) & "AND OPER = @X_Par "
                    X_Par_Val = Trim(txt_Ope_P.Text)
                End If
                sSQL(8) = sSQL(8) & "ORDER BY CLUB,PREFIX,UNIT"

            Case 9  ' Find singolo Partecipante Nat per Unit
                sSQL(9) = "SELECT CALL,OPER,M_F,PROV_RTX_SIG_IT,REG_RTX_SIG_IT,COUNTRY_RTX_IT,"
                sSQL(9) = sSQL(9) & "ABIL_ITA,ABIL_SOSPESA,PRIMI_20_ITA,PREFIX,UNIT,PROV_RES_SIG,REG_RES_SIG FROM DIR_GEN "
                sSQL(9) = sSQL(9) & "WHERE ABIL_ITA = 'Y' "
                sSQL(9) = sSQL(9) & "AND ABIL_SOSPESA = 'N' "
                sSQL(9) = sSQL(9) & "AND UNIT > 0 "
                ' Operator and number are pasted into the text. For example, ">" with text "150"
                ' gives "AND UNIT > 150". The key filter admits digits only, but a digit string
                ' beyond Integer range makes CInt throw an OverflowException.
                sSQL(9) = sSQL(9) & "AND UNIT " & X_Ma_Mu & " " & CInt(Trim(txt_Uni_L.Text)) & " "
                sSQL(9) = sSQL(9) & "ORDER BY CLUB,PREFIX,UNIT"

            Case 10 ' Legge Pos Form
                sSQL(10) = "SELECT * FROM POS_FORM "
                ' Selects this form's saved position row by X_Form_Num.
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num

            Case 11 'Aggiornamento Pos Form
                sSQL(11) = "UPDATE POS_FORM SET "
                ' Writes the last location recorded by LocationChanged.
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num

        End Select
    End Sub
    '
    '-------------------------------------------------------------------
    ' Carica Comboe
    '-------------------------------------------------------------------
    Private Sub Carica_Cmb()
        ' Fills the prefix, province and region combos in turn. Each list is cleared first, so a
        ' repeated call does not duplicate items. The connection is opened only if closed and is
        ' left open for Show_Data.
        cmb_Pref.Items.Clear()
        Dim X_Pref As String = ""
        Crea_sSQL(5)
        cmd = New SqlCeCommand(sSQL(5), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim dr As SqlCeDataReader = cmd.ExecuteReader()
        While dr.Read()
            X_Pref = dr("PREFIX").ToString
            cmb_Pref.Items.Add(X_Pref)
        End While
        ' Each reader is closed before the next ExecuteReader runs on the same connection.
        dr.Close()
        '
        cmb_Prov.Items.Clear()
        Dim X_Provinc As String = ""
        Crea_sSQL(3)
        cmd = New SqlCeCommand(sSQL(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim ds As SqlCeDataReader = cmd.ExecuteReader()
        While ds.Read()
            X_Provinc = ds("PROV_SIG").ToString
            cmb_Prov.Items.Add(X_Provinc)
        End While
        ds.Close()
        '
        Dim X_Regione As String = ""
        cmb_Reg.Items.Clear()
        Crea_sSQL(4)
        cmd = New SqlCeCommand(sSQL(4), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim dt As SqlCeDataReader = cmd.ExecuteReader()
        While dt.Read()
            X_Regione = dt("REG_SIG").ToString
            cmb_Reg.Items.Add(X_Regione)

        End While
        dt.Close()
        '
    End Sub
    '
    '-------------------------------------------------------------------
    ' Legge Aggiornamento
    '--------------------------------------------------------------------
    Private Sub Legge_Aggior()
        Dim X_AggiorNum As String = "Agg. n° "
        ' Shows the shared update number X_Agg_Num after the fixed label.
        lbl_Agg_N.Text = X_AggiorNum & " " & X_Agg_Num
    End Sub
    '
    '------------------------------------------------------------------
    ' Legge Posizione 
    '------------------------------------------------------------------
    Private Sub Legge_Pos()
        ' If several POS_FORM rows match, the last one read wins. If none match, X_Form_Pos_X/Y
        ' keep whatever they already held, and the form is placed there.
        Crea_sSQL(10)
        cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        Dim dr As SqlCeDataReader = cmd.ExecuteReader()
        While dr.Read()
            X_Form_Pos_X = CInt(dr("POS_X").ToString)
            X_Form_Pos_Y = CInt(dr("POS_Y").ToString)
        End While
        dr.Close()
        X_Con_Ita.Close()
        ' Assigning Location fires LocationChanged, which copies the position into X_Pos_Form_X/Y
        ' for Salva_Pos to write later.
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)
    End Sub
    '
    '-------------------------------------------------------------------
    ' Salva Posizione Nuova
    '------------------------------------------------------------------
    Private Sub Salva_Pos()

        ' This is an UPDATE only, so nothing is stored when POS_FORM has no row for X_Form_Num.
        Crea_sSQL(11)
        cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
    End Sub
    '
    '-------------------------------------------------------------------
    ' Assegna Immagine Su Buttons
    '--------------------------------------------------------------------
    Private Sub Assegna_Img()
        btn_Cle.Image = My.Resources.Resources.del_01
        btn_Exi.Image = My.Resources.Resources.Exit_07
        btn_Find_P.Image = My.Resources.Resources.Find_04
    End Sub
    '
    '-------------------------------------------------------------------
    ' Carica Data 
    '--------------------------------------------------------------------
    Private Sub Show_Data()
        ' Every call builds a new adapter and DataSet, so earlier results are discarded and the
        ' grid is rebound to the new table's DefaultView. Fill leaves the already-open connection
        ' open.
        cmd = New SqlCeCommand(X_sSQL(0), X_Con_Dbg) ' Carica Dati
        ' The parameter is added only when the placeholder is in the text; statements built with
        ' pasted values carry no parameters.
        If X_sSQL(0).Contains("@X_Par") Then
            cmd.Parameters.AddWithValue("@X_Par", X_Par_Val)
        End If
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        myDA = New SqlCeDataAdapter(cmd)
        myDataSet = New DataSet
        myDA.Fill(myDataSet, "MyTable")
        dgv_Part.RowTemplate.Height = 20
        dgv_Part.DataSource = myDataSet.Tables("MyTable").DefaultView
        ' Columns 0 to 2 (Call, Operator, Gen) stay in place while the grid scrolls horizontally.
        dgv_Part.Columns(2).Frozen = True

        With dgv_Part
            .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8, FontStyle.Italic)

            ' Formatting goes by position 0 to 12, so every statement run here must return at
            ' least 13 columns in this order.
            .Columns(0).HeaderText = "Call"
            .Columns(0).Width = 80
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).DefaultCellStyle.ForeColor = Color.Red

            .Columns(1).HeaderText = "Operator"
            .Columns(1).Width = 110
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(2).HeaderText = "Gen"
            .Columns(2).Width = 35
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(3).HeaderText = "P.Rtx"
            .Columns(3).Width = 40
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "R.Rtx"
            .Columns(4).Width = 40
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(5).HeaderText = "Country"
            .Columns(5).Width = 130
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(6).HeaderText = "A.i"
            .Columns(6).Width = 35
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "A.s"
            .Columns(7).Width = 35
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(8).HeaderText = "P20"
            .Columns(8).Width = 35
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Columns 9 to 12 are hidden but remain in the grid, so dgv_Part_CellClick can still
            ' read residence province and region from positions 11 and 12.
            .Columns(9).Visible = False
            .Columns(9).HeaderText = "Prefix"
            .Columns(9).Width = 30
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(10).Visible = False
            .Columns(10).HeaderText = "Unit"
            .Columns(10).Width = 40
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(11).Visible = False
            .Columns(11).HeaderText = "PTX"
            .Columns(11).Width = 40
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(12).Visible = False
            .Columns(12).HeaderText = "RTX"
            .Columns(12).Width = 150
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
        lbl_Num_Part.Text = dgv_Part.Rows.Count
        Colora_Dgv_Part()
    End Sub
    '
    Private Sub Colora_Dgv_Part()
        ' A cyan row marks P20 = 'Y' and a yellow row marks column 7 (A.s) = 'Y'. Yellow is
        ' applied second, so it wins when both hold.
        For i As Integer = 0 To dgv_Part.RowCount - 1
            If dgv_Part(8, i).Value.ToString = "Y" Then
                dgv_Part.Rows(i).DefaultCellStyle.BackColor = Color.Cyan
            End If
            If dgv_Part(7, i).Value.ToString = "Y" Then
                dgv_Part.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
            End If
        Next
    End Sub
    '
    '-----------------------------------------------------------------------------
    ' Ricerche 1 : per Comnbo
    '-----------------------------------------------------------------------------
    Private Sub cmb_Prov_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Prov.GotFocus
        ' Focusing a search control clears the other criteria and unchecks the radios, so only one
        ' filter is active at a time. Unchecking a radio runs no query because each handler acts
        ' only on becoming checked.
        cmb_Pref.Text = ""
        cmb_Reg.Text = ""
        txt_Ope_P.Text = ""
        txt_Uni_L.Text = ""
        rdb_all.Checked = False
        rdb_P20.Checked = False
        rdb_Ap.Checked = False
        rdb_Ar.Checked = False
    End Sub
    '
    Private Sub cmb_Prov_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Prov.KeyPress
        ' Keys are uppercased. Enter with fewer than two characters is swallowed, and Enter with
        ' exactly two runs the province search. Each letter A–Z empties the box before it is
        ' inserted, so typing "M" then "I" leaves "I". Every other key becomes Chr(0) and is
        ' dropped.
        Dim t As Short
        e.KeyChar = UCase(e.KeyChar)
        t = Asc(e.KeyChar)
        If t = 13 And Trim(Len(cmb_Prov.Text)) < 2 Then
            t = 0
            e.KeyChar = Chr(t)
            Exit Sub
        End If
        If t = 13 And Trim(Len(cmb_Prov.Text)) = 2 Then
            t = 0
            e.KeyChar = Chr(t)
            cmb_Prov_SelectedIndexChanged(sender, e)
        End If
        If t > 64 And t < 91 Then
            cmb_Prov.Text = ""
            e.KeyChar = Chr(t)
        Else
            t = 0
            e.KeyChar = Chr(t)
        End If
    End Sub
    '
    Public Sub cmb_Prov_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Prov.SelectedIndexChanged
        ' Sets X_Rdb 4 for the parameterised province query, then moves focus to Clear. The method
        ' is Public, so it can be invoked from outside the form.
        X_Rdb = 4   ' etichetta Provinocia x Valutaz. Display  
        Crea_sSQL(1)
        X_sSQL(0) = sSQL(1)
        Show_Data()
        btn_Cle.Focus()
    End Sub
    '
    '----------------------
    Private Sub cmb_Reg_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Reg.GotFocus
        cmb_Pref.Text = ""
        cmb_Prov.Text = ""
        txt_Ope_P.Text = ""
        txt_Uni_L.Text = ""
        rdb_all.Checked = False
        rdb_P20.Checked = False
        rdb_Ap.Checked = False
        rdb_Ar.Checked = False
        ' Unlike the other focus handlers, this one also unchecks Rdb_NoAT.
        Rdb_NoAT.Checked = False
    End Sub
    '
    Private Sub cmb_Reg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Reg.KeyPress
    End Sub
    '
    Public Sub cmb_Reg_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Reg.SelectedIndexChanged
        X_Rdb = 5   ' etichetta Regione x Valutaz. Display  
        Crea_sSQL(1)
        X_sSQL(0) = sSQL(1)
        Show_Data()
        btn_Cle.Focus()
    End Sub
    '
    Private Sub cmb_Pref_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Pref.GotFocus
        cmb_Prov.Text = ""
        cmb_Reg.Text = ""
        txt_Ope_P.Text = ""
        txt_Uni_L.Text = ""
        rdb_all.Checked = False
        rdb_P20.Checked = False
        rdb_Ap.Checked = False
        rdb_Ar.Checked = False
    End Sub
    '
    Private Sub cmb_Pref_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Pref.KeyPress
        ' Every key is replaced by Chr(0), so a prefix can only be picked from the list. This
        ' keeps the text numeric for the CInt in Crea_sSQL.
        Dim t As Short
        t = Asc(e.KeyChar)
        t = 0
        e.KeyChar = Chr(t)
        Exit Sub
    End Sub
    '
    Private Sub cmb_Pref_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Pref.SelectedIndexChanged
        ' Returns when other handlers clear the combo text, which keeps the empty string away from
        ' the CInt in the prefix query.
        If Trim(cmb_Pref.Text) = "" Then Exit Sub
        X_Rdb = 6   ' etichetta Prefix x Valutaz. Display  
        Crea_sSQL(1)
        X_sSQL(0) = sSQL(1)
        Show_Data()
        btn_Cle.Focus()
    End Sub
    '
    '------------------------------------------------------------------
    ' Ricerca singolo partecipante nazionale per nominativo o unity
    '------------------------------------------------------------------
    Public Sub btn_Find_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find_P.Click
        ' Only 8 (operator) and 9 (unit) run a query; any other X_Rdb just moves focus. The unit
        ' search skips empty text. The name search does not, so empty text with both wildcards
        ' binds "%%" and lists everyone.
        Select Case X_Rdb
            Case 9  ' Unity
                If Trim(txt_Uni_L.Text) = "" Then Exit Select
                Crea_sSQL(9)
                X_sSQL(0) = sSQL(9)
                Show_Data()

            Case 8  ' Nominativo 
                Crea_sSQL(8)
                X_sSQL(0) = sSQL(8)
                Show_Data()
        End Select

        btn_Cle.Focus()
    End Sub
    '
    '------------------------------------------------------
    ' X Ricerca Unit Operatore
    '------------------------------------------------------
    Private Sub txt_Uni_L_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Uni_L.GotFocus
        cmb_Pref.Text = ""
        cmb_Prov.Text = ""
        cmb_Reg.Text = ""
        txt_Ope_P.Text = ""
        rdb_all.Checked = False
        rdb_P20.Checked = False
        rdb_Ap.Checked = False
        rdb_Ar.Checked = False
    End Sub
    '
    Private Sub txt_Uni_L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Uni_L.KeyPress
        ' X_Rdb is set on every key, so Enter here or a later F9 runs the unit search.
        X_Rdb = 9   ' etichetta Unity R.x Visualiz. Display  
        Dim t As Short
        e.KeyChar = UCase(e.KeyChar)
        t = Asc(e.KeyChar)
        ' A leading zero is refused. Enter with text searches and Enter on an empty box is
        ' swallowed. Backspace passes only when there is text to delete, digits 0–9 pass, and
        ' everything else is dropped.
        If e.KeyChar = "0" And txt_Uni_L.TextLength = 0 Then
            t = 0
            e.KeyChar = Chr(t)
            Exit Sub
        End If
        If t = 13 And txt_Uni_L.TextLength > 0 Then
            t = 0
            e.KeyChar = Chr(t)
            btn_Find_P_Click(sender, e)
            Exit Sub
        End If

        If t = 13 And txt_Uni_L.TextLength = 0 Then
            t = 0
            e.KeyChar = Chr(t)
            Exit Sub
        End If

        If t = 8 And txt_Uni_L.TextLength > 0 Then
            e.KeyChar = Chr(t)
            Exit Sub
        End If

        If t > 47 And t < 58 Then 'Solo N°
            e.KeyChar = Chr(t)
        Else
            t = 0
            e.KeyChar = Chr(t)
            Exit Sub
        End If
    End Sub
    '
    Private Sub txt_Uni_L_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Uni_L.TextChanged
        X_Rdb = 9   ' etichetta Unity R.x Visualiz. Display  
        If txt_Uni_L.TextLength > 0 Then
            X_u_C = True
        Else
            X_u_C = False
        End If

        ' Whenever Contr_Zero raises X_Err_Zero, the text is replaced with X_value_Z and the flag
        ' is cleared. Assigning Text fires this handler again.
        Contr_Zero(txt_Uni_L.Text)

        If X_Err_Zero = True Then
            txt_Uni_L.Text = X_value_Z
            X_Err_Zero = False
        End If
    End Sub
    '
    '-------------------------------------------------------
    ' Ricerca singolo partecipante Operatore non full
    '-------------------------------------------------------
    Private Sub txt_Ope_P_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Ope_P.GotFocus
        cmb_Pref.Text = ""
        cmb_Prov.Text = ""
        cmb_Reg.Text = ""
        txt_Uni_L.Text = ""
        rdb_all.Checked = False
        rdb_P20.Checked = False
        rdb_Ap.Checked = False
        rdb_Ar.Checked = False
    End Sub
    '
    Private Sub txt_Ope_P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Ope_P.KeyPress
        ' Keys are uppercased. Backspace passes when there is text, and Enter with text runs the
        ' name search. Letters A–Z and the accented capitals listed below pass. Every other key,
        ' including space and digits, becomes Chr(0) and is dropped.
        X_Rdb = 8   ' etichetta Unity U.x Visualiz. Display  
        Dim t As Short
        e.KeyChar = UCase(e.KeyChar)
        t = Asc(e.KeyChar)
        If t = 8 And txt_Ope_P.TextLength > 0 Then
            e.KeyChar = Chr(t)
            Exit Sub
        End If

        If t = 13 And txt_Ope_P.TextLength > 0 Then 'CR
            btn_Find_P_Click(sender, e)
            Exit Sub
        End If

        If t > 64 And t < 91 Then 'A-Z
            e.KeyChar = Chr(t)
            Exit Sub
        End If

        If t = 200 Or t = 201 Then 'È É
            e.KeyChar = Chr(t)
            Exit Sub
        End If
        If t = 192 Or t = 204 Then 'À Ì
            e.KeyChar = Chr(t)
            Exit Sub
        End If

        If t = 210 Or t = 217 Then 'Ò Ù
            e.KeyChar = Chr(t)
            Exit Sub
        Else
            t = 0
            e.KeyChar = Chr(t)
            Exit Sub
        End If
        '
    End Sub
    '
    Private Sub txt_Ope_P_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Ope_P.TextChanged
        ' Typing sets X_Rdb 8, so the next search is by operator name.
        X_Rdb = 8   ' etichetta Unity U.x Visualiz. Display 
        If txt_Ope_P.TextLength > 0 Then
            X_o_C = True
        Else
            X_o_C = False
        End If
    End Sub
    '
    '-------------------------------
    ' Gestione UNIT Musiamo !!!!
    '-------------------------------
    Private Sub lbl_Uni_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Uni_M.Click
        ' The three unit labels act as one option group: blue marks the selection, and clicking
        ' the selected label does nothing. Each label sets X_Ma_Mu to its operator.
        If lbl_Uni_M.BackColor = Color.Blue Then
            Exit Sub
        End If
        lbl_Uni_M.BackColor = Color.Blue
        lbl_Uni_U.BackColor = Color.White
        lbl_Uni_Mi.BackColor = Color.White
        X_Ma_Mu = ">"

    End Sub
    '
    Private Sub lbl_Uni_U_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Uni_U.Click
        If lbl_Uni_U.BackColor = Color.Blue Then
            Exit Sub
        End If
        lbl_Uni_M.BackColor = Color.White
        lbl_Uni_U.BackColor = Color.Blue
        lbl_Uni_Mi.BackColor = Color.White
        X_Ma_Mu = "="


    End Sub
    '
    Private Sub lbl_Uni_Mi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Uni_Mi.Click
        If lbl_Uni_Mi.BackColor = Color.Blue Then
            Exit Sub
        End If
        lbl_Uni_M.BackColor = Color.White
        lbl_Uni_U.BackColor = Color.White
        lbl_Uni_Mi.BackColor = Color.Blue
        X_Ma_Mu = "<"

    End Sub

    '-------------------------------
    ' Gestione UNIT Operator 
    '-------------------------------
    Private Sub lbl_Ope_Pr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Ope_Pr.Click
        ' Pr and D toggle independently, and both can be on at once for a contains match. Turning
        ' either on clears U's highlight, while clicking U switches both off for an exact match.
        If lbl_Ope_Pr.BackColor = Color.Blue Then
            lbl_Ope_Pr.BackColor = Color.White
            X_Like_A = False
        Else
            lbl_Ope_U.BackColor = Color.White
            lbl_Ope_Pr.BackColor = Color.Blue

            X_Like_A = True
        End If

    End Sub
    '
    Private Sub lbl_Ope_U_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Ope_U.Click
        If lbl_Ope_U.BackColor = Color.Blue Then
            Exit Sub
        End If
        lbl_Ope_U.BackColor = Color.Blue
        lbl_Ope_Pr.BackColor = Color.White
        lbl_Ope_D.BackColor = Color.White
        X_Like_A = False
        X_Like_B = False
    End Sub
    '
    Private Sub lbl_Ope_D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Ope_D.Click
        If lbl_Ope_D.BackColor = Color.Blue Then
            lbl_Ope_D.BackColor = Color.White
            X_Like_B = False
        Else
            lbl_Ope_U.BackColor = Color.White
            lbl_Ope_D.BackColor = Color.Blue
            X_Like_B = True
        End If

    End Sub
    '
    Private Sub dgv_Part_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Part.CellClick
        ' Fills X_Row from every cell of the current row, reading the hidden columns too. The
        ' Call, operator, Gen, transmit province and region, suspension flag, and residence
        ' province and region then go into the detail labels.
        If dgv_Part.RowCount < 1 Then
            Exit Sub
        Else
            cmb_Pref.Text = ""
            cmb_Prov.Text = ""
            cmb_Reg.Text = ""
            txt_Ope_P.Text = ""
            txt_Uni_L.Text = ""
            rdb_all.Checked = False
            rdb_P20.Checked = False
            rdb_Ap.Checked = False
            rdb_Ar.Checked = False

            ' One X_Row slot per grid column; a grid wider than 13 columns would run past the end
            ' of X_Row.
            For p As Integer = 0 To dgv_Part.ColumnCount - 1
                X_Row(p) = dgv_Part.CurrentRow.Cells(p).Value.ToString
            Next

            lbl_Staz.Text = X_Row(0)
            lbl_Ope_St.Text = X_Row(1)
            lbl_Gen_St.Text = X_Row(2)
            lbl_Pv_Rt.Text = X_Row(3)
            lbl_Re_Rt.Text = X_Row(4)

            lbl_Abil_Sos.Text = X_Row(7)

            lbl_Pv_R.Text = X_Row(11)
            lbl_Re_R.Text = X_Row(12)

        End If
    End Sub
    '
    Private Sub dgv_Part_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Part.CellContentClick
        ' cod x Compil automatico Event Funziona 
    End Sub
    '
    Private Sub Rdb_NoAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_NoAT.CheckedChanged
        ' Same path as the other radios, with X_Rdb 7, which adds the AT_NOAT = 'N' filter.
        If Rdb_NoAT.Checked = True Then
            cmb_Pref.Text = ""
            cmb_Prov.Text = ""
            cmb_Reg.Text = ""
            txt_Ope_P.Text = ""
            txt_Uni_L.Text = ""
            rdb_all.Checked = False
            rdb_Ap.Checked = False
            rdb_Ar.Checked = False
            X_Rdb = 7   ' etichetta Non AT x Valutaz. Display  
            X_Select = True
            Crea_sSQL(1)
            X_sSQL(0) = sSQL(1)
            Show_Data()
        End If

    End Sub
    '
End Class
