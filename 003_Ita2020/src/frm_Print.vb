' Prints the current contest log from the Ita_db SQL CE database in one of three layouts: full
' landscape, normal portrait or two-column minimal. Output goes either to a preview or to a
' printer chosen in a dialog. On load the form restores its saved screen position, shows the
' default printer, counts the log's contacts into a page total and fills the summary figures; a
' log with no contacts disables the print buttons and layout choices. Each layout has its own
' PrintPage handler, which fetches contacts one PROG_INV number at a time through Legge_Qso into
' the shared X_str slots and draws one page per call. After the last log page it draws a summary
' page from the slots Legge_Dati_Log filled. The handlers keep record and page counters in Static
' locals and share the X_Fine_Doc and X_Fine_Log flags, which the summary page resets; closing
' writes the position back to POS_FORM.
Imports Flag_World
Imports img_Gen
Imports Ita_String
Imports System.Data.SqlServerCe

Imports System.Drawing.Drawing2D
Imports Ionic.Zip

Public Class frm_Print
    Private WithEvents docToPrint As New System.Drawing.Printing.PrintDocument()

    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;" & _
                             "Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Every query in the form runs on this connection. Each method opens it only when it is closed
    ''' and closes it again once its readers are done.
    ''' </summary>
    Private X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;" & _
           "Password=YOUR_DB_PASSWORD")


    ''' <summary>
    ''' Key of this form's row in POS_FORM, used both by the position read in Legge_Pos and by the
    ''' UPDATE in Salva_Pos.
    ''' </summary>
    Private X_Form_Num As Integer = 21
    ''' <summary>
    ''' While this is False, FormClosing cancels every close by the user. Only btn_Exi_Click sets it, and F2
    ''' reaches it as well.
    ''' </summary>
    Private X_Esci As Boolean
    ''' <summary>
    ''' Last screen position seen by LocationChanged; Salva_Pos embeds this pair in the UPDATE it
    ''' runs on close.
    ''' </summary>
    Private X_Pos_Form_X As Integer
    Private X_Pos_Form_Y As Integer
    ''' <summary>
    ''' Position read from POS_FORM by Legge_Pos and applied to the form; LocationChanged keeps it
    ''' equal to the X_Pos_Form pair afterwards.
    ''' </summary>
    Private X_Form_Pos_X As Integer
    Private X_Form_Pos_Y As Integer
    '
    'Dichiarazione delle variabili
    '
    Private X_Cmd As SqlCeCommand
    Private myDA As SqlCeDataAdapter
    Private myDataSet As DataSet
    Private X_Cmd_G As SqlCeCommand
    Private myDA_G As SqlCeDataAdapter
    Private myDataSet_G As DataSet
    '
    'Definizioni delle variabili pubbliche
    '
    Private sSQL(12) As String
    Private X_Per_Print As String = X_Path
    ''' <summary>
    ''' Mirrors chb_Ante: True while preview mode is selected.
    ''' </summary>
    Private X_Ante As Boolean
    ''' <summary>
    ''' Built once, when the form is created, from the global call and name; every page header
    ''' prints it after "LOG By ".
    ''' </summary>
    Private X_Name As String = X_Call_Use & " " & X_Name_Use
    ''' <summary>
    ''' Chosen layout: 0 full landscape, 1 normal portrait, 2 two-column minimal. It picks the
    ''' document in both buttons, the page-count rule in Conta_Qso and the fetch branch in
    ''' Legge_Qso.
    ''' </summary>
    Private X_Scelta As Integer
    ''' <summary>
    ''' PROG_INV value that the Crea_sSQL(0) query embeds; Legge_Qso sets it just before building
    ''' that query, so the order of those two steps matters.
    ''' </summary>
    Private X_Prog_cerc As Integer
    ''' <summary>
    ''' Contact count of the whole log from Conta_Qso, cancelled ones included; Legge_Qso treats any
    ''' PROG_INV above it as past the end of the log.
    ''' </summary>
    Private X_Tot_Rec As Integer
    ''' <summary>
    ''' Contacts per page used only to count pages in Conta_Qso; the radio handlers keep it equal to
    ''' X_Lin_Pag.
    ''' </summary>
    Private X_Page_Rec As Integer = 0
    Private X_Pag_Num As Integer = 1

    ''' <summary>
    ''' Set True only for the two-column layout by the radio handlers.
    ''' </summary>
    Private X_Dual As Boolean
    Private X_Line As Integer = 0
    ''' <summary>
    ''' Rows drawn per log page by the PrintPage handlers: 30 in landscape, 48 in portrait. At 19
    ''' units a row from y 177, 48 rows end at 1089, the bottom of the 938-high portrait frame that
    ''' starts at 150.
    ''' </summary>
    Private X_Lin_Pag As Integer = 48
    ''' <summary>
    ''' Set by Legge_Qso once a requested PROG_INV is beyond X_Tot_Rec. It stops the row separators
    ''' in the full and normal layouts and is cleared only when a summary page is drawn.
    ''' </summary>
    Private X_Fine_Log As Boolean
    ''' <summary>
    ''' Alignments are assigned again at the start of every PrintPage call; X_cent centres the page
    ''' titles and the two numbering columns on the x given.
    ''' </summary>
    Private X_cent As New StringFormat()
    Private X_Left As New StringFormat()
    Private X_Right As New StringFormat()
    ''' <summary>
    ''' When True, the next PrintPage call draws the summary page instead of log rows; the last log
    ''' page sets it and the summary page clears it.
    ''' </summary>
    Private X_Fine_Doc As Boolean = False
    ''' <summary>
    ''' Printed labels filled by Assegna_Stringhe; entries 14 to 16 are the colour legend that
    ''' matches the row colours chosen in the PrintPage handlers.
    ''' </summary>
    Private X_String_Print(17) As String
    ''' <summary>
    ''' Set by Conta_Qso when the log has no contacts; Load then disables printing.
    ''' </summary>
    Private X_error As Boolean
    '
    'Dichiarazione dei font variabili
    '
    Private Font1 As New Font("Arial Black", 18)
    Private Font2 As New Font("Arial", 18, FontStyle.Bold)
    Private Font3 As New Font("Arial", 12, FontStyle.Bold)
    Private Font4 As New Font("Arial", 9, FontStyle.Bold)
    Private Font5 As New Font("Arial", 12)
    Private Font6 As New Font("Arial", 9)

    ''' <summary>
    ''' Shared scratch row. Slots 0 to 16 hold the contact or contacts last fetched by Legge_Qso,
    ''' and slots 30 to 48 hold the summary figures from Legge_Dati_Log that the summary pages
    ''' print.
    ''' </summary>
    Private X_str(50) As String

    Private X_Parz As Double
    ''' <summary>
    ''' Salva_Pos runs first and opens and closes X_Con_Ita on its own, so the position is saved
    ''' while the connection can still be used.
    ''' </summary>
    Private Sub frm_Print_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        X_Con_Ita.Close()
        X_Con_Dbg.Close()


        Me.Dispose()
    End Sub

    Private Sub frm_Print_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closes for any other reason, such as a system shutdown or the application ending, are
        ' never cancelled.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Print_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode

            ' e.Control is a Boolean: when held it converts to -1, and -1 And Keys.F1 gives
            ' Keys.F1, so Ctrl+F1 matches here first. Without Ctrl the expression is 0, and plain
            ' F1 falls through to the next case.
            Case e.Control And Keys.F1
                Apre_CHM("Introduzione.htm", Me)

            Case Keys.F1
                Apre_CHM("Stampe.htm", Me)

            Case Keys.F2
                btn_Exi_Click(sender, e)
                Exit Sub

            Case Keys.F3

            Case Keys.F4

            Case Keys.F5

            Case Keys.F6

            Case Keys.F7

            Case Keys.F8

            Case Keys.F9

            Case Keys.F10

            Case Keys.F11

            Case Keys.F12
            Case Keys.Escape
            ' Same Boolean-to-mask pattern: the case equals Keys.D only while Alt and Shift are
            ' both held, and it runs no code.
            Case e.Alt And e.Shift And Keys.D
        End Select
    End Sub

    Private Sub frm_Print_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lbl_Log.Text = X_Log_Name_Use
        '
        'Accipiscono i dati del form
        '
        Legge_Pos()
        ' Stampanti_Inst only labels the default printer. Conta_Qso then counts the contacts and
        ' sets X_error, which the check below reads.
        Stampanti_Inst()
        Conta_Qso()

        ' With no contacts every print control is disabled and both counters show zero; the
        ' strings, images and summary are still loaded below.
        If X_error Then
            btn_Ante_P.Enabled = False
            btn_Print.Enabled = False
            rdb_Print00.Enabled = False
            rdb_Print01.Enabled = False
            rdb_Print02.Enabled = False


            lbl_Avvi_Ex.Text = "Nessun Qso presente nel Log Selezionato" & vbCr & "Nessuna stampa possibile"
            lbl_Qso.Text = "0"
            lbl_Page.Text = "0"
        End If
        ' Labels must be in X_String_Print before any page is drawn. Legge_Dati_Log fills the
        ' summary slots only here, so every later preview or print reuses those figures.
        Assegna_Stringhe()
        Assegna_Img()
        Legge_Dati_Log()
    End Sub
    ''' <summary>
    ''' Records every move twice: once in the X_Pos_Form pair that Salva_Pos writes on close, and
    ''' once in the shared X_Agg_Pos globals. Setting Me.Location in Legge_Pos also passes through
    ''' here.
    ''' </summary>
    Private Sub frm_Print_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        '
        'Accipiscono i dati del form
        '
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
        '
        'Carica i dati del Form
        '
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
    End Sub

    Private Sub frm_Print_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles MyBase.Paint
        ' X_Color is a global switch; when it is False the form keeps its normal background.
        If X_Color Then
            Dim Col1 As Color = Color.Yellow
            Dim col2 As Color = Color.Red
            ' The gradient runs vertically, from yellow at the top edge to red at the form's
            ' current height.
            Dim gradientBrush _
                 As New Drawing2D.LinearGradientBrush(New Point(0, 0), _
                 New Point(0, Me.Height), Col1, col2)
            e.Graphics.FillRectangle(gradientBrush, 0, 0, Me.Width, Me.Height)
            gradientBrush.Dispose()
        End If


    End Sub

    ''' <summary>
    ''' Forces a full repaint so the gradient is recomputed for the new height; otherwise only the
    ''' newly exposed strip would be painted and the bands would not line up.
    ''' </summary>
    Private Sub frm_Print_SizeChanged(sender As Object, e As System.EventArgs) Handles MyBase.SizeChanged
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' Counts again before previewing, so lbl_Page matches the log as it is now; the PrintPage
    ''' handlers use lbl_Page to decide where the log ends.
    ''' </summary>
    Private Sub btn_Ante_P_Click(sender As Object, e As EventArgs) Handles btn_Ante_P.Click
        Conta_Qso()

        Select Case X_Scelta
            Case 0
                ' Landscape is set on the document before the dialog opens, so the preview lays
                ' the pages out sideways.
                print_Dc.DefaultPageSettings.Landscape = True
                print_PD.Document = print_Dc
                print_PD.ShowDialog()

            Case 1
                print_PD.Document = print_Dn
                print_PD.ShowDialog()

            Case 2
                print_PD.Document = print_Dm
                print_PD.ShowDialog()

        End Select
        ' Mono's preview leaves its own controller on the document (.NET puts the old one back): without a
        ' standard one again, a print after a preview would reach no printer.
        print_PD.Document.PrintController = New System.Drawing.Printing.StandardPrintController

        ' Unchecking the box runs chb_Ante_CheckedChanged, which swaps the visible button back to
        ' Print.
        chb_Ante.Checked = False
    End Sub

    ''' <summary>
    ''' Same layout choice as the preview, but a document is printed only after the user confirms
    ''' the printer dialog with OK.
    ''' </summary>
    Private Sub btn_Print_Click(sender As Object, e As EventArgs) Handles btn_Print.Click
        Conta_Qso()
        Select Case X_Scelta
            Case 0
                print_Dc.DefaultPageSettings.Landscape = True
                prd_Log.Document = print_Dc
                If prd_Log.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    prd_Log.Document.Print()
                Else

                    Exit Sub
                End If
            Case 1
                prd_Log.Document = print_Dn
                If prd_Log.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    prd_Log.Document.Print()
                End If

            Case 2
                prd_Log.Document = print_Dm
                If prd_Log.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    prd_Log.Document.Print()
                End If
        End Select
        ' On OK Mono's printer dialog leaves its status controller on the document: without a standard one again, a
        ' preview after a print would go to the printer.
        prd_Log.Document.PrintController = New System.Drawing.Printing.StandardPrintController

    End Sub

    Private Sub btn_Exi_Click(sender As Object, e As EventArgs) Handles btn_Exi.Click
        X_Esci = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Full layout: 30 rows per landscape page. Each radio handler sets the layout and the rows per
    ''' page for both drawing and counting, then recounts so lbl_Page shows the total for the new
    ''' layout.
    ''' </summary>
    Private Sub rdb_Print00_CheckedChanged(sender As Object, e As EventArgs) Handles rdb_Print00.CheckedChanged
        If rdb_Print00.Checked Then
            lbl_Avvi_Ex.Text = "Stampa completa del Log" & vbCr & "Stampa in Orrizzontale"
            X_Scelta = 0
            X_Page_Rec = 30
            X_Lin_Pag = 30
            X_Dual = False
            Conta_Qso()
        End If
    End Sub

    ''' <summary>
    ''' Normal layout: 48 rows per portrait page.
    ''' </summary>
    Private Sub rdb_Print01_CheckedChanged(sender As Object, e As EventArgs) Handles rdb_Print01.CheckedChanged
        If rdb_Print01.Checked Then
            lbl_Avvi_Ex.Text = "Stampa del Log con i dati importanti del Qso." & vbCr & "Stampa in Verticale"
            X_Scelta = 1
            X_Page_Rec = 48
            X_Lin_Pag = 48
            X_Dual = False
            Conta_Qso()
        End If
    End Sub

    ''' <summary>
    ''' Minimal layout: 48 rows per page, each holding two contacts, so a page covers 96 and
    ''' Conta_Qso divides by that.
    ''' </summary>
    Private Sub rdb_Print02_CheckedChanged(sender As Object, e As EventArgs) Handles rdb_Print02.CheckedChanged
        If rdb_Print02.Checked Then
            lbl_Avvi_Ex.Text = "Stampa del Log ridotta al minimo su due Colonne" & vbCr & "Stampa in Verticale"
            X_Scelta = 2
            X_Page_Rec = 48
            X_Lin_Pag = 48
            X_Dual = True
            Conta_Qso()
        End If
    End Sub

    ''' <summary>
    ''' Preview mode shows only the preview button and print mode only the print button, so one
    ''' action is offered at a time.
    ''' </summary>
    Private Sub chb_Ante_CheckedChanged(sender As Object, e As EventArgs) Handles chb_Ante.CheckedChanged
        If chb_Ante.Checked Then
            X_Ante = True
            btn_Ante_P.Visible = True
            btn_Print.Visible = False
        Else
            X_Ante = False
            btn_Ante_P.Visible = False
            btn_Print.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the SQL for query kind X_Sc into sSQL(X_Sc), concatenating the log year, log number
    ''' and other field values straight into the text. Only that slot changes, so callers set
    ''' X_Prog_cerc or the position fields first and create the command right after. Kinds 4, 6 and
    ''' 11 contain @ placeholders that the caller must fill with Parameters.AddWithValue.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
                '
                ' X_Sc = 0
                'Ricerca Stampa Log
                '
                sSQL(0) = "SELECT * FROM LOG_ITA "
                ' Looks up one contact by PROG_INV. Legge_Qso walks X_Prog_cerc from 1 up to the
                ' contact count, so a number with no row prints as an empty line.
                sSQL(0) = sSQL(0) & _
                "WHERE ANNO_LOG = " & X_Anno_Use & " " & _
                "AND NUM_LOG = " & X_N_Log_Use & " " & _
                "AND PROG_INV = " & X_Prog_cerc & " "
            Case 1
                '
                ' X_Sc = 1
                'COUNT(*)
                'Ricerca Contatore Qso Log
                '
                sSQL(1) = "SELECT COUNT(*) AS X_Tot FROM LOG_ITA "
                ' Counts every contact of the log, cancelled or not; Conta_Qso bases the page
                ' total on it.
                sSQL(1) = sSQL(1) & _
                "WHERE ANNO_LOG = " & X_Anno_Use & " " & _
                "AND NUM_LOG = " & X_N_Log_Use & " "

            Case 2
                '
                ' X_Sc = 2
                'Ricerca Nome e Call per Stampa
                '
                sSQL(2) = "SELECT * FROM ELENCO_LOG "
                sSQL(2) = sSQL(2) & _
                "WHERE YEAR_LOG = " & X_Anno_Use & " " & _
                "AND LOG_NUM = " & X_N_Log_Use & " " & _
                "AND ID_LOG = " & X_Id_Log_Use

            Case 3
                '
                ' X_Sc = 3
                'Count Estero
                '
                sSQL(3) = "SELECT COUNT(*) AS X_Tot FROM LOG_ITA "
                ' Valid contacts whose PREFIX_COL equals the user's own prefix.
                sSQL(3) = sSQL(3) & _
                "WHERE ANNO_LOG = " & X_Anno_Use & " " & _
                "AND NUM_LOG = " & X_N_Log_Use & " " & _
                "AND PREFIX_COL = " & X_Pref_Use & " " & _
                "AND COL_ANN = 'N'"
            Case 4
                '
                ' X_Sc = 4
                'Count Diplay Country
                '
                sSQL(4) = "SELECT DISTINCT PREFIX_COL  FROM LOG_ITA "
                ' Distinct prefixes other than the user's, among valid contacts whose province
                ' differs from @Prov_Rtx; the caller counts the returned rows.
                sSQL(4) = sSQL(4) & _
                "WHERE PROV_COL_SIG <> @Prov_Rtx " & _
                "AND NUM_LOG = " & X_N_Log_Use & " " & _
                "AND ANNO_LOG = " & X_Anno_Use & " " & _
                "AND PREFIX_COL <> " & X_Pref_Use & " " & _
                "AND COL_ANN = 'N'"
            Case 5
                '
                ' X_Sc = 5
                'Ricerca Annnullati
                '
                sSQL(5) = "SELECT COUNT(*) AS X_Tot FROM LOG_ITA "
                ' Cancelled contacts, printed on the summary page as the cancelled total.
                sSQL(5) = sSQL(5) & _
                "WHERE ANNO_LOG = " & X_Anno_Use & " " & _
                "AND NUM_LOG = " & X_N_Log_Use & " " & _
                "AND COL_ANN = 'Y'"
            Case 6
                '
                ' X_Sc = 6
                'Count Provincie Italiane
                '
                sSQL(6) = "SELECT DISTINCT PROV_COL_SIG FROM LOG_ITA "
                ' Distinct provinces among valid contacts logged under @Call_User; the caller
                ' counts the returned rows.
                sSQL(6) = sSQL(6) & _
                "WHERE ANNO_LOG = " & X_Anno_Use & " " & _
                "AND NUM_LOG = " & X_N_Log_Use & " " & _
                "AND COL_ANN = 'N'" & _
            "AND CALL_USER = @Call_User "

            Case 7
                '
                ' X_Sc = 7
                'COUNT(*)
                'Tit_31 Ricerca Qso Validi
                '
                sSQL(X_Sc) = "SELECT COUNT(*) AS X_Tot FROM LOG_ITA "
                ' All valid contacts, printed as the valid Qso total.
                sSQL(7) = sSQL(7) & _
                "WHERE ANNO_LOG = " & X_Anno_Use & " " & _
                "AND NUM_LOG = " & X_N_Log_Use & " " & _
                "AND COL_ANN = 'N'"
            Case 8
                '
                ' X_Sc = 8
                'Conta i Primi 20
                '
                sSQL(8) = "SELECT COUNT(*) AS X_Tot FROM LOG_ITA "
                ' Valid contacts flagged PRI_20; Legge_Dati_Log caps the points earned by this
                ' figure.
                sSQL(8) = sSQL(8) & _
                "WHERE ANNO_LOG = " & X_Anno_Use & " " & _
                "AND NUM_LOG = " & X_N_Log_Use & " " & _
                "AND PRI_20 = 'Y' " & _
                "AND COL_ANN = 'N'"

            Case 9
                '
                ' X_Sc = 9
                'DISTINCT PREFIX_COL
                'Ricerca Diverse Current CountryD
                '
                sSQL(9) = "SELECT DISTINCT PREFIX_COL FROM LOG_ITA "
                ' Distinct prefixes across every valid contact, the user's own included.
                sSQL(9) = sSQL(9) & _
                "WHERE ANNO_LOG = " & X_Anno_Use & " " & _
                "AND NUM_LOG = " & X_N_Log_Use & " " & _
                "AND COL_ANN = 'N'"
            Case 10
                '
                ' X_Sc = 10
                'Ricerca Posizione del Form nel Data Base
                '
                sSQL(10) = "SELECT * FROM POS_FORM "
                ' Stored position row for this form number.
                sSQL(10) = sSQL(10) & _
                "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                '
                ' X_Sc = 11
                'Aggiornameno della posizione del Form
                '
                sSQL(11) = "UPDATE POS_FORM SET "
                ' The UPDATE only changes an existing row for X_Form_Num; when there is no such
                ' row, nothing is saved.
                sSQL(11) = sSQL(11) & _
                "POS_X = " & X_Pos_Form_X & ", " & _
                "POS_Y = " & X_Pos_Form_Y & ", " & _
                "FORM_NAME = @Form_Name " & _
                "WHERE NUM_FORM = " & X_Form_Num

        End Select
    End Sub

    ''' <summary>
    ''' Reads the saved position for this form and moves the form there. The column text converts
    ''' implicitly into the Integer fields; with no matching row both stay 0 and the form is placed
    ''' at (0, 0).
    ''' </summary>
    Private Sub Legge_Pos()
        '
        'Carica Posizione Form
        '
        Crea_sSQL(10)
        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)
        Dim objReader As SqlCeDataReader
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader = X_Cmd.ExecuteReader

        ' If more than one row matches, the last one read wins.
        Do While objReader.Read()
            '
            'Carica Posizione Form
            '
            X_Form_Pos_X = ((objReader("POS_X").ToString))
            X_Form_Pos_Y = ((objReader("POS_Y").ToString))
        Loop
        objReader.Close()

        X_Con_Ita.Close()
        ' Assigning a new Location raises LocationChanged, which copies the point into the fields
        ' Salva_Pos writes, so a form that is never moved saves the same position back.
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)
    End Sub

    Private Sub Salva_Pos()
        Crea_sSQL(11)
        X_Cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)
        X_Cmd.Parameters.AddWithValue("@Form_Name", Me.Name)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
    End Sub

    Private Sub Assegna_Img()
        btn_Ante_P.Image = My.Resources.Resources.Print_28
        btn_Print.Image = My.Resources.Resources.Print_28
        btn_Exi.Image = My.Resources.Resources.Exit_07
        Pic_Pr.Image = My.Resources.Resources.Print_05
    End Sub

    ''' <summary>
    ''' Sets the window and option captions and the label texts that all three layouts print. The
    ''' headers, column titles and summary all read X_String_Print, so this must run before any
    ''' printing.
    ''' </summary>
    Private Sub Assegna_Stringhe()
        Me.Text = "Stampe Log"

        lbl_Tit_Ex.Text = "Stampa Log di: " & X_Call_Use & " " & X_Name_Use


        rdb_Print00.Text = "Stampa Completa"
        rdb_Print01.Text = "Stampa Normale"
        rdb_Print02.Text = "Stampa Minima"
        X_String_Print(0) = "Estratto Log "
        X_String_Print(1) = "Staz."
        X_String_Print(2) = "Operatore"
        X_String_Print(3) = "Modo"
        X_String_Print(4) = "Data/Ora"
        X_String_Print(5) = "Pagina"
        X_String_Print(6) = "Riepilogo"
        X_String_Print(7) = "Annullati"
        X_String_Print(8) = "Qso Validi"
        X_String_Print(9) = "Moltiplicatori"
        X_String_Print(10) = "Totale"
        X_String_Print(11) = "Questa Stampa NON va inviata al Contest Manager"
        X_String_Print(12) = "Se non su sua esplicita richiesta"
        X_String_Print(13) = "Continente"
        X_String_Print(14) = "Stampa in colore Nero = Qso Valido"
        X_String_Print(15) = "Stampa in colore Rosso = Qso Annullato"
        X_String_Print(16) = "Stampa in Colore Blue = Qso Valido Lady"
        X_String_Print(17) = "Punti    :"
    End Sub
    ''' <summary>
    ''' Runs seven queries in a row on one connection and leaves the summary as text in X_str:
    ''' counts in slots 33, 35 to 39 and 41, their points in 43 to 46 and 48, and the log's stored
    ''' score in 42. Each point figure is a count times an X_Punt_C1 entry, except the PRI_20
    ''' figure, which is capped. Str puts a leading space before a non-negative number, and Trim
    ''' removes it.
    ''' </summary>
    Private Sub Legge_Dati_Log()
        Dim objReader As SqlCeDataReader
        Dim objReader_1 As SqlCeDataReader
        Dim objReader_2 As SqlCeDataReader
        Dim objReader_3 As SqlCeDataReader
        Dim objReader_4 As SqlCeDataReader
        Dim objReader_5 As SqlCeDataReader
        Dim objReader_6 As SqlCeDataReader
        Dim objReader_7 As SqlCeDataReader
        Dim X_Count As Integer
        ' Clears the summary slots, so a query that returns no row leaves an empty string rather
        ' than an old value.
        For i = 30 To 50
            X_str(i) = ""
        Next
        'Carica il punteggio
        Frm_Log_Ita_Sit.Carica_Punti()
        '
        'Dati Call Operatore log e Name
        '
        Crea_sSQL(2)

        ' ELENCO_LOG row for this log: call, operator, name and the stored total score; if several
        ' rows match, the last one wins.
        X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader = X_Cmd.ExecuteReader

        Do While objReader.Read()
            X_str(30) = ((objReader("CALL_LOG").ToString))
            X_str(31) = ((objReader("OPER_LOG").ToString))
            X_str(32) = ((objReader("NAME_LOG").ToString))

            X_str(42) = ((objReader("SCORE").ToString))
        Loop
        objReader.Close()
        '
        ' Conta Estero
        '
        X_Count = 0
        Crea_sSQL(3)

        X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Ita)
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader_1 = X_Cmd.ExecuteReader

        Do While objReader_1.Read()

            ' COUNT(*) always returns exactly one row, so this loop runs once and X_Count takes
            ' the total through implicit conversion from its text.
            X_Count = ((objReader_1("X_Tot").ToString))
        Loop
        objReader_1.Close()
        ' For example, 12 such contacts with X_Punt_C1(1) = 2 store "12" in slot 35 and "24" in
        ' slot 43.
        X_str(35) = Trim(Str(X_Count))
        'Moltiplichiamo x il punteggio
        X_str(43) = Trim(Str(X_Count * X_Punt_C1(1)))
        '
        ' Conta Country Differenti
        '
        X_Count = 0
        Crea_sSQL(4)

        X_Cmd = New SqlCeCommand(sSQL(4), X_Con_Ita)
        ' If() turns a Nothing province into an empty string, so the parameter always receives a
        ' String.
        X_Cmd.Parameters.AddWithValue("@Prov_Rtx", If(X_Prov_Rtx_Use, ""))
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader_2 = X_Cmd.ExecuteReader

        ' The query returns one row per distinct prefix, so counting rows gives the number of
        ' different prefixes; no rows gives 0.
        Do While objReader_2.Read()
            X_Count += 1
        Loop
        objReader_2.Close()
        X_str(36) = Trim(Str(X_Count))
        'Moltiplichiamo x il punteggio
        X_str(44) = Trim(Str(CInt(X_str(36)) * X_Punt_C1(2)))
        '
        ' Conta Current Country Differenti
        '
        X_Count = 0
        Crea_sSQL(9)

        X_Cmd = New SqlCeCommand(sSQL(9), X_Con_Ita)
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader_7 = X_Cmd.ExecuteReader

        Do While objReader_7.Read()
            X_Count += 1
        Loop
        objReader_7.Close()
        X_str(39) = Trim(Str(X_Count))
        'Moltiplichiamo x il punteggio
        X_str(46) = Trim(Str(CInt(X_str(39)) * X_Punt_C1(5)))
        '
        ' Conta Qso Annullati
        '
        X_Count = 0
        ' X_Count is reset here even though this query writes slot 38 directly: that zero is the
        ' starting value for the province count that follows.
        Crea_sSQL(5)

        X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Ita)
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader_3 = X_Cmd.ExecuteReader

        Do While objReader_3.Read()
            X_str(38) = ((objReader_3("X_Tot").ToString))
        Loop
        objReader_3.Close()
        '
        ' Ricerca Provincie Diverse
        '
        Crea_sSQL(6)

        X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Ita)
        ' Same Nothing-to-empty-string guard as @Prov_Rtx.
        X_Cmd.Parameters.AddWithValue("@Call_User", If(X_Call_Use, ""))
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader_4 = X_Cmd.ExecuteReader

        Do While objReader_4.Read()
            X_Count += 1
        Loop
        objReader_4.Close()
        X_str(37) = Trim(Str(X_Count))
        'Moltiplichiamo x il punteggio
        X_str(45) = Trim(Str(CInt(X_str(37)) * X_Punt_C1(3)))
        '
        ' Conta Primi 20
        '
        Crea_sSQL(8)

        X_Cmd = New SqlCeCommand(sSQL(8), X_Con_Ita)
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader_5 = X_Cmd.ExecuteReader

        Do While objReader_5.Read()
            X_str(41) = ((objReader_5("X_Tot").ToString))
        Loop
        objReader_5.Close()
        ' At 20 or more flagged contacts the points are fixed at "300". Below that they are the
        ' count times X_Punt_C1(4), so 7 contacts give 7 × X_Punt_C1(4).
        If CInt(X_str(41)) >= 20 Then
            'Moltiplichiamo x il punteggio
            X_str(48) = "300"
        Else
            X_str(48) = Trim(Str(CInt(X_str(41)) * X_Punt_C1(4)))
        End If
        '
        'Aggiunge il contatore dei Qso Validi
        '
        Crea_sSQL(7)

        X_Cmd = New SqlCeCommand(sSQL(7), X_Con_Ita)
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader_6 = X_Cmd.ExecuteReader

        Do While objReader_6.Read()
            X_str(33) = ((objReader_6("X_Tot").ToString))
        Loop
        objReader_6.Close()
        ' The connection is closed only here, after the last query. Each reader above is closed
        ' before the next command is executed on the same connection.
        X_Con_Ita.Close()
    End Sub
    ''' <summary>
    ''' Fetches the contact or contacts for one printed row into X_str. It branches on the X_Scelta
    ''' field, not on X_Sc. In every layout X_Prog_cerc ends up equal to X_r, so the row searched is
    ''' PROG_INV X_r whatever X_p is. A number above X_Tot_Rec sets X_Fine_Log instead of querying,
    ''' leaving slots 0 to 15 empty for the caller to draw.
    ''' </summary>
    Private Sub Legge_Qso(ByVal X_p As Integer, ByVal X_r As Integer, ByVal X_Sc As Integer)
        '
        'Accipiscono i dati del Log
        '
        For i = 0 To 15
            X_str(i) = ""
        Next
        ' Slots 0 to 15 were just emptied, so in the two-column layout a missing right-hand
        ' contact prints as an empty right half.
        Select Case X_Scelta
            Case 0
                Select Case X_p
                    Case 0
                        X_Prog_cerc = X_r
                    Case 1
                        X_Prog_cerc = X_r + X_Lin_Pag
                    Case Is > 1
                        X_Prog_cerc = (X_r + X_Lin_Pag) * X_p
                End Select
                X_Prog_cerc = X_r
                If X_Prog_cerc <= X_Tot_Rec Then
                    '
                    'X_Sc = 0
                    'Ricerca Stampa Log
                    '
                    Crea_sSQL(0)

                    X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)
                    Dim objReader_0 As SqlCeDataReader
                    '
                    'Tesy se il dataBase è aperto
                    '
                    If X_Con_Ita.State = ConnectionState.Closed Then
                        X_Con_Ita.Open()
                    End If
                    '
                    ' Ricerca Dati Log
                    '
                    objReader_0 = X_Cmd.ExecuteReader

                    ' If several rows share one PROG_INV, the last one read fills the slots.
                    Do While objReader_0.Read()
                        X_str(0) = ((objReader_0("PROG_INV").ToString))
                        X_str(1) = ((objReader_0("PROG_RIC").ToString))
                        X_str(2) = ((objReader_0("CALL_COL").ToString))
                        X_str(3) = ((objReader_0("NOME_OPER").ToString))
                        X_str(4) = ((objReader_0("GEN_OPE").ToString))
                        X_str(5) = ((objReader_0("PROV_COL_SIG").ToString))
                        X_str(6) = ((objReader_0("REG_COL_SIG").ToString))
                        X_str(7) = ((objReader_0("COUNTRY_COL").ToString))
                        X_str(8) = ((objReader_0("QSO_RST").ToString))
                        X_str(9) = ((objReader_0("QSO_MODE").ToString))
                        X_str(10) = ((objReader_0("DATA_COL").ToString))
                        X_str(11) = ((objReader_0("TIME_COL").ToString))
                        X_str(12) = ((objReader_0("COL_ANN").ToString))
                        X_str(13) = ((objReader_0("DATA_ANN").ToString))
                        X_str(14) = ((objReader_0("PRI_20").ToString))
                        X_str(15) = ((objReader_0("ID_COL").ToString))
                        X_str(16) = ((objReader_0("DESC_MOD").ToString))
                    Loop
                    objReader_0.Close()
                    X_Con_Ita.Close()
                Else
                    X_Fine_Log = True
                End If
            Case 1
                Select Case X_p
                    Case 0
                        X_Prog_cerc = X_r
                    Case 1
                        X_Prog_cerc = X_r + X_Lin_Pag
                    Case Is > 1
                        X_Prog_cerc = (X_r + X_Lin_Pag) * X_p
                End Select
                X_Prog_cerc = X_r
                If X_Prog_cerc <= X_Tot_Rec Then
                    '
                    'X_Sc = 0
                    'Ricerca Stampa Log
                    '
                    Crea_sSQL(0)

                    X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)
                    Dim objReader_0 As SqlCeDataReader
                    '
                    'Tesy se il dataBase è aperto
                    '
                    If X_Con_Ita.State = ConnectionState.Closed Then
                        X_Con_Ita.Open()
                    End If
                    '
                    ' Ricerca Dati Log
                    '
                    objReader_0 = X_Cmd.ExecuteReader

                    Do While objReader_0.Read()
                        X_str(0) = ((objReader_0("PROG_INV").ToString))
                        X_str(1) = ((objReader_0("PROG_RIC").ToString))
                        X_str(2) = ((objReader_0("CALL_COL").ToString))
                        X_str(3) = ((objReader_0("NOME_OPER").ToString))
                        X_str(4) = ((objReader_0("GEN_OPE").ToString))
                        X_str(5) = ((objReader_0("PROV_COL_SIG").ToString))
                        X_str(6) = ((objReader_0("REG_COL_SIG").ToString))
                        X_str(7) = ((objReader_0("COUNTRY_COL").ToString))
                        X_str(8) = ((objReader_0("QSO_RST").ToString))
                        X_str(9) = ((objReader_0("QSO_MODE").ToString))
                        X_str(10) = ((objReader_0("DATA_COL").ToString))
                        X_str(11) = ((objReader_0("TIME_COL").ToString))
                        X_str(12) = ((objReader_0("COL_ANN").ToString))
                        X_str(13) = ((objReader_0("DATA_ANN").ToString))
                        X_str(14) = ((objReader_0("PRI_20").ToString))
                        X_str(15) = ((objReader_0("ID_COL").ToString))
                        ' The normal layout stores COD_MOD in slot 16, where the full layout
                        ' stores DESC_MOD.
                        X_str(16) = ((objReader_0("COD_MOD").ToString))
                    Loop
                    objReader_0.Close()

                    X_Con_Ita.Close()

                Else
                    X_Fine_Log = True
                End If
            Case 2
                ' Two-column layout. Row r of the page shows PROG_INV r on the left in slots 0–5, 12, 14
                ' and PROG_INV r + X_Lin_Pag on the right in slots 6–11, 13, 15. With 48 rows, row 5 of
                ' the first page pairs contact 5 with contact 53.
                X_Prog_cerc = X_r
                If X_Prog_cerc <= X_Tot_Rec Then
                    '
                    'X_Sc = 0
                    'Ricerca Stampa Log
                    '
                    Crea_sSQL(0)

                    X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)
                    Dim objReader_0 As SqlCeDataReader
                    '
                    'Tesy se il dataBase è aperto
                    '
                    If X_Con_Ita.State = ConnectionState.Closed Then
                        X_Con_Ita.Open()
                    End If
                    '
                    ' Ricerca Dati Log
                    '
                    objReader_0 = X_Cmd.ExecuteReader

                    Do While objReader_0.Read()
                        X_str(0) = ((objReader_0("PROG_INV").ToString))
                        X_str(1) = ((objReader_0("PROG_RIC").ToString))
                        X_str(2) = ((objReader_0("CALL_COL").ToString))
                        X_str(3) = ((objReader_0("NOME_OPER").ToString))
                        ' Two-column slots differ from the other layouts: slot 4 is COL_ANN and
                        ' slot 5 is GEN_OPE, which print_Dm tests to choose the row colour.
                        X_str(4) = ((objReader_0("COL_ANN").ToString))
                        X_str(5) = ((objReader_0("GEN_OPE").ToString))
                        X_str(12) = ((objReader_0("PROV_COL_SIG").ToString))
                        X_str(14) = ((objReader_0("PRI_20").ToString))
                    Loop
                    objReader_0.Close()

                    X_Con_Ita.Close()
                    ' The right-hand partner is X_Lin_Pag numbers further on. It is fetched only
                    ' if it exists; otherwise the log has ended.
                    X_Prog_cerc = X_Prog_cerc + X_Lin_Pag
                    If X_Prog_cerc <= X_Tot_Rec Then
                        Crea_sSQL(0)

                        X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)

                        Dim objReader_2 As SqlCeDataReader
                        '
                        'Tesy se il dataBase è aperto
                        '
                        If X_Con_Ita.State = ConnectionState.Closed Then
                            X_Con_Ita.Open()
                        End If
                        '
                        ' Ricerca Dati Log
                        '
                        objReader_2 = X_Cmd.ExecuteReader

                        Do While objReader_2.Read()
                            X_str(6) = ((objReader_2("PROG_INV").ToString))
                            X_str(7) = ((objReader_2("PROG_RIC").ToString))
                            X_str(8) = ((objReader_2("CALL_COL").ToString))
                            X_str(9) = ((objReader_2("NOME_OPER").ToString))
                            X_str(10) = ((objReader_2("COL_ANN").ToString))
                            X_str(11) = ((objReader_2("GEN_OPE").ToString))
                            X_str(13) = ((objReader_2("PROV_COL_SIG").ToString))
                            X_str(15) = ((objReader_2("PRI_20").ToString))
                        Loop
                        objReader_2.Close()
                        X_Con_Ita.Close()
                    Else
                        X_Fine_Log = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Draws one landscape page per call. Static X_Rec_Dc holds the last PROG_INV printed and
    ''' X_Pag_Dc the page number across calls. Both are reset only when a summary page is drawn, so
    ''' they carry over until a job reaches its summary.
    ''' </summary>
    Private Sub print_Dc_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles print_Dc.PrintPage
        Static X_Rec_Dc As Integer
        Static X_Pag_Dc As Integer
        Dim X_Pos_y As Double = 0

        X_cent.Alignment = StringAlignment.Center
        X_Left.Alignment = StringAlignment.Near
        X_Right.Alignment = StringAlignment.Far
        '
        'Dichiara la presenza del Logo voluto dall'OW che verrà inserito
        '
        print_Dc.DefaultPageSettings.Landscape = True
        ' logoup.png must exist in the application folder, since Image.FromFile throws if it is
        ' missing. It is loaded once a page, drawn twice and then freed.
        Dim X_Logo As System.Drawing.Image = System.Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "logoup.png"))
        e.Graphics.DrawImage(X_Logo, 50, 35, 90, 80)
        e.Graphics.DrawString("LOG By " & X_Name, Font2, Brushes.Blue, 572, 50, X_cent)
        e.Graphics.DrawString(X_String_Print(0) & "Contest Italia ed Italiani all'estero", Font2, Brushes.Red, 572, 75, X_cent)
        e.Graphics.DrawImage(X_Logo, 1000, 35, 90, 80)
        X_Logo.Dispose()
        '
        'Stampa il Riepilogo
        '
        If X_Fine_Doc Then

            ' Summary page: the counts from Legge_Dati_Log in the column at x 250 and their points
            ' at x 450, then the cancelled and valid totals, the stored score and the colour
            ' legend.
            e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 1030, 400)

            e.Graphics.DrawString(X_String_Print(6) & ":", Font2, Brushes.Black, 70, 170)
            e.Graphics.DrawString("Qso Country Rtx  :", Font3, Brushes.Black, 70, 210)
            e.Graphics.DrawString(X_str(35), Font5, Brushes.Red, 250, 210)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 210)
            e.Graphics.DrawString(X_str(43), Font5, Brushes.Red, 450, 210)

            e.Graphics.DrawString("Qso Country Alt. :", Font3, Brushes.Black, 70, 235)
            e.Graphics.DrawString(X_str(36), Font5, Brushes.Red, 250, 235)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 235)
            e.Graphics.DrawString(X_str(44), Font5, Brushes.Red, 450, 235)

            e.Graphics.DrawString("Province    :", Font3, Brushes.Black, 70, 260)
            e.Graphics.DrawString(X_str(37), Font5, Brushes.Red, 250, 260)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 260)
            e.Graphics.DrawString(X_str(45), Font5, Brushes.Red, 450, 260)

            e.Graphics.DrawString("Country   :", Font3, Brushes.Black, 70, 285)
            e.Graphics.DrawString(X_str(39), Font5, Brushes.Red, 250, 285)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 285)
            e.Graphics.DrawString(X_str(46), Font5, Brushes.Red, 450, 285)

            e.Graphics.DrawString("Primi 20    :", Font3, Brushes.Black, 70, 310)
            e.Graphics.DrawString(X_str(41), Font5, Brushes.Red, 250, 310)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 310)
            e.Graphics.DrawString(X_str(48), Font5, Brushes.Red, 450, 310)

            e.Graphics.DrawString(X_String_Print(7) & " :", Font3, Brushes.Black, 70, 360)
            e.Graphics.DrawString(X_str(38), Font5, Brushes.Red, 250, 360)

            e.Graphics.DrawString(X_String_Print(8) & " :", Font3, Brushes.Black, 70, 385)
            e.Graphics.DrawString(X_str(33), Font5, Brushes.Red, 250, 385)
            e.Graphics.DrawString(X_String_Print(10) & " :", Font3, Brushes.Black, 70, 410)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 410)
            e.Graphics.DrawString(X_str(42), Font5, Brushes.Red, 450, 410)

            e.Graphics.DrawString(X_String_Print(14), Font3, Brushes.Black, 70, 465)
            e.Graphics.DrawString(X_String_Print(15), Font3, Brushes.Red, 70, 490)
            e.Graphics.DrawString(X_String_Print(16), Font3, Brushes.Blue, 70, 515)
            e.Graphics.DrawString(X_String_Print(11), Font2, Brushes.Red, 70, 690)
            e.Graphics.DrawString(X_String_Print(12), Font2, Brushes.Red, 70, 720)

            ' The summary counts as a page too, so its number follows the last log page.
            X_Pag_Dc += 1
            e.Graphics.DrawString(X_String_Print(5) & " n." & X_Pag_Dc, Font6, Brushes.Black, 650, 1100)
            ' Ends the job and clears this handler's counters and both shared flags, so the next
            ' job in this layout starts again at PROG_INV 1.
            e.HasMorePages = False
            X_Pag_Dc = 0
            X_Rec_Dc = 0
            X_Fine_Doc = False
            X_Fine_Log = False

            '
            'Stampa il Log
            '
        Else
            ' Log page: a frame 600 high from y 150. Thirty rows of 19 starting at 177 fill it to
            ' 747.
            e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 1010, 600)

            ' Vertical rules separate the columns whose titles follow; each title's x sits just
            ' right of its rule.
            e.Graphics.DrawLine(Pens.Blue, 92, 150, 92, 750)
            e.Graphics.DrawLine(Pens.Blue, 122, 150, 122, 750)
            e.Graphics.DrawLine(Pens.Blue, 198, 150, 198, 750)
            e.Graphics.DrawLine(Pens.Blue, 322, 150, 322, 750)
            e.Graphics.DrawLine(Pens.Blue, 352, 150, 352, 750)
            e.Graphics.DrawLine(Pens.Blue, 392, 150, 392, 750)
            e.Graphics.DrawLine(Pens.Blue, 432, 150, 432, 750)
            e.Graphics.DrawLine(Pens.Blue, 552, 150, 552, 750)
            e.Graphics.DrawLine(Pens.Blue, 602, 150, 602, 750)
            e.Graphics.DrawLine(Pens.Blue, 650, 150, 650, 750)
            e.Graphics.DrawLine(Pens.Blue, 690, 150, 690, 750)
            e.Graphics.DrawLine(Pens.Blue, 825, 150, 825, 750)
            e.Graphics.DrawLine(Pens.Blue, 855, 150, 855, 750)
            e.Graphics.DrawLine(Pens.Blue, 940, 150, 940, 750)
            e.Graphics.DrawString("P.i", Font3, Brushes.Black, 65, 155)
            e.Graphics.DrawString("P.r", Font3, Brushes.Black, 95, 155)
            e.Graphics.DrawString(X_String_Print(1), Font3, Brushes.Black, 124, 155)
            e.Graphics.DrawString(X_String_Print(2), Font3, Brushes.Black, 209, 155)
            e.Graphics.DrawString("Gn", Font3, Brushes.Black, 324, 155)
            e.Graphics.DrawString("Pv", Font3, Brushes.Black, 362, 155)
            e.Graphics.DrawString("Reg", Font3, Brushes.Black, 396, 155)
            e.Graphics.DrawString("Country", Font3, Brushes.Black, 446, 155)
            e.Graphics.DrawString("P.20", Font3, Brushes.Black, 554, 155)
            e.Graphics.DrawString("Mod", Font3, Brushes.Black, 608, 155)
            e.Graphics.DrawString("Rst", Font3, Brushes.Black, 654, 155)
            e.Graphics.DrawString(X_String_Print(4), Font3, Brushes.Black, 692, 155)
            e.Graphics.DrawString("D", Font3, Brushes.Black, 833, 155)
            e.Graphics.DrawString("Data A.", Font3, Brushes.Black, 870, 155)
            e.Graphics.DrawString("Desc. A.", Font3, Brushes.Black, 970, 155)

            ' Each row advances the static record counter and fetches that PROG_INV. Rows past the
            ' end of the log still run and draw the emptied slots.
            For i = 1 To X_Lin_Pag
                X_Rec_Dc += 1
                Legge_Qso(1, X_Rec_Dc, 0)

                Dim X_Pos_y_1 As Integer
                ' This row's separator is drawn at its top edge, at the same y as its text.
                X_Pos_y_1 = 177 + X_Pos_y

                ' Colour rule: GEN_OPE "M" with COL_ANN "N" prints black, and any other pair
                ' prints blue. COL_ANN "Y" then repeats the row in red over it. The empty slots
                ' after the log's end take the blue branch.
                If X_str(4) = "M" And X_str(12) = "N" Then
                    e.Graphics.DrawString(X_str(0), Font4, Brushes.Black, 77, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(1), Font4, Brushes.Black, 107, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(2), Font4, Brushes.Black, 125, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(3), Font4, Brushes.Black, 202, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(4), Font4, Brushes.Black, 325, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(5), Font4, Brushes.Black, 360, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(6), Font4, Brushes.Black, 395, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(7), Font4, Brushes.Black, 445, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(14), Font4, Brushes.Black, 563, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(9), Font4, Brushes.Black, 605, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(8), Font4, Brushes.Black, 658, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(10), Font6, Brushes.Black, 695, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(11), Font6, Brushes.Black, 757, 177 + X_Pos_y)
                    ' A DATA_ANN of "0" is shown as an empty cell.
                    If X_str(13) = "0" Then
                        X_str(13) = ""
                    End If
                    e.Graphics.DrawString(X_str(12), Font6, Brushes.Black, 830, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(13), Font6, Brushes.Black, 860, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(16), Font6, Brushes.Black, 950, 177 + X_Pos_y)
                Else
                    e.Graphics.DrawString(X_str(0), Font4, Brushes.Blue, 77, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(1), Font4, Brushes.Blue, 107, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(2), Font4, Brushes.Blue, 125, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(3), Font4, Brushes.Blue, 202, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(4), Font4, Brushes.Blue, 325, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(5), Font4, Brushes.Blue, 360, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(6), Font4, Brushes.Blue, 395, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(7), Font4, Brushes.Blue, 445, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(14), Font4, Brushes.Blue, 563, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(9), Font4, Brushes.Blue, 605, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(8), Font4, Brushes.Blue, 658, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(10), Font6, Brushes.Blue, 695, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(11), Font6, Brushes.Blue, 757, 177 + X_Pos_y)
                    If X_str(13) = "0" Then
                        X_str(13) = ""
                    End If
                    e.Graphics.DrawString(X_str(12), Font6, Brushes.Blue, 830, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(13), Font6, Brushes.Blue, 860, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(16), Font6, Brushes.Blue, 950, 177 + X_Pos_y)
                End If
                If X_str(12) = "Y" Then
                    e.Graphics.DrawString(X_str(0), Font4, Brushes.Red, 77, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(1), Font4, Brushes.Red, 107, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(2), Font4, Brushes.Red, 125, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(3), Font4, Brushes.Red, 202, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(4), Font4, Brushes.Red, 325, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(5), Font4, Brushes.Red, 360, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(6), Font4, Brushes.Red, 395, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(7), Font4, Brushes.Red, 445, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(14), Font4, Brushes.Red, 563, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(9), Font4, Brushes.Red, 605, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(8), Font4, Brushes.Red, 658, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(10), Font6, Brushes.Red, 695, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(11), Font6, Brushes.Red, 757, 177 + X_Pos_y)
                    If X_str(13) = "0" Then
                        X_str(13) = ""
                    End If
                    e.Graphics.DrawString(X_str(12), Font6, Brushes.Red, 830, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(13), Font6, Brushes.Red, 860, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(16), Font6, Brushes.Red, 950, 177 + X_Pos_y)
                End If
                ' Once past the end no row separators are drawn, so the rest of the last page
                ' stays an empty ruled frame.
                If X_Fine_Log = False Then
                    e.Graphics.DrawLine(Pens.Black, 62, X_Pos_y_1, 1072, X_Pos_y_1)
                End If
                X_Pos_y += 19


            Next

            X_Pag_Dc += 1
            e.Graphics.DrawString(X_String_Print(5) & " n." & X_Pag_Dc, Font6, Brushes.Black, 650, 1100)
            ' lbl_Page counts log pages plus the summary. With "4", pages 1 and 2 ask for more.
            ' Page 3 fails 3 < 3, sets X_Fine_Doc and still asks for one more page, which becomes
            ' the summary. With "2", page 1 goes straight to the summary.
            If X_Pag_Dc < CInt(lbl_Page.Text) - 1 Then
                e.HasMorePages = True
            Else
                X_Fine_Doc = True
                e.HasMorePages = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same page cycle as print_Dc but in portrait: 48 rows a page, a narrower frame, and no
    ''' country or description columns. Its Static counters are separate from those of the other
    ''' layouts.
    ''' </summary>
    Private Sub print_Dn_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles print_Dn.PrintPage
        Static X_Rec_Dn As Integer
        Static X_Pag_Dn As Integer
        Dim X_Pos_y As Double = 0

        X_cent.Alignment = StringAlignment.Center
        X_Left.Alignment = StringAlignment.Near
        X_Right.Alignment = StringAlignment.Far
        '
        'Dichiara la presenza del Logo voluto dall'OW che verrà inserito
        '
        print_Dn.DefaultPageSettings.Landscape = False
        Dim X_Logo As System.Drawing.Image = System.Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "logoup.png"))
        e.Graphics.DrawImage(X_Logo, 50, 35, 90, 80)
        e.Graphics.DrawString("LOG By " & X_Name, Font2, Brushes.Blue, 372, 50, X_cent)
        e.Graphics.DrawString(X_String_Print(0) & "Contest Italia ed Italiani all'estero", Font2, Brushes.Red, 372, 75, X_cent)
        e.Graphics.DrawImage(X_Logo, 675, 35, 90, 80)
        X_Logo.Dispose()
        '
        'Stampa il Riepilogo
        '
        If X_Fine_Doc Then

            ' Summary frame narrowed to the portrait width; the contents match the full layout's
            ' summary.
            e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 700, 400)

            e.Graphics.DrawString(X_String_Print(6) & ":", Font2, Brushes.Black, 70, 170)
            e.Graphics.DrawString("Qso Country Rtx  :", Font3, Brushes.Black, 70, 210)
            e.Graphics.DrawString(X_str(35), Font5, Brushes.Red, 250, 210)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 210)
            e.Graphics.DrawString(X_str(43), Font5, Brushes.Red, 450, 210)

            e.Graphics.DrawString("Qso Country Alt. :", Font3, Brushes.Black, 70, 235)
            e.Graphics.DrawString(X_str(36), Font5, Brushes.Red, 250, 235)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 235)
            e.Graphics.DrawString(X_str(44), Font5, Brushes.Red, 450, 235)

            e.Graphics.DrawString("Province    :", Font3, Brushes.Black, 70, 260)
            e.Graphics.DrawString(X_str(37), Font5, Brushes.Red, 250, 260)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 260)
            e.Graphics.DrawString(X_str(45), Font5, Brushes.Red, 450, 260)

            e.Graphics.DrawString("Country   :", Font3, Brushes.Black, 70, 285)
            e.Graphics.DrawString(X_str(39), Font5, Brushes.Red, 250, 285)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 285)
            e.Graphics.DrawString(X_str(46), Font5, Brushes.Red, 450, 285)

            e.Graphics.DrawString("Primi 20    :", Font3, Brushes.Black, 70, 310)
            e.Graphics.DrawString(X_str(41), Font5, Brushes.Red, 250, 310)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 310)
            e.Graphics.DrawString(X_str(48), Font5, Brushes.Red, 450, 310)

            e.Graphics.DrawString(X_String_Print(7) & " :", Font3, Brushes.Black, 70, 360)
            e.Graphics.DrawString(X_str(38), Font5, Brushes.Red, 250, 360)

            e.Graphics.DrawString(X_String_Print(8) & " :", Font3, Brushes.Black, 70, 385)
            e.Graphics.DrawString(X_str(33), Font5, Brushes.Red, 250, 385)
            e.Graphics.DrawString(X_String_Print(10) & " :", Font3, Brushes.Black, 70, 410)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 410)
            e.Graphics.DrawString(X_str(42), Font5, Brushes.Red, 450, 410)

            e.Graphics.DrawString(X_String_Print(14), Font3, Brushes.Black, 70, 465)
            e.Graphics.DrawString(X_String_Print(15), Font3, Brushes.Red, 70, 490)
            e.Graphics.DrawString(X_String_Print(16), Font3, Brushes.Blue, 70, 515)
            e.Graphics.DrawString(X_String_Print(11), Font2, Brushes.Red, 70, 690)
            e.Graphics.DrawString(X_String_Print(12), Font2, Brushes.Red, 70, 720)

            X_Pag_Dn += 1
            e.Graphics.DrawString(X_String_Print(5) & " n." & X_Pag_Dn, Font6, Brushes.Black, 650, 1100)
            e.HasMorePages = False
            X_Pag_Dn = 0
            X_Rec_Dn = 0
            X_Fine_Doc = False
            X_Fine_Log = False
            '
            'Stampa il Log
            '
        Else
            ' Frame 938 high from y 150; 48 rows of 19 from 177 reach 1089.
            e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 700, 938)

            e.Graphics.DrawLine(Pens.Blue, 92, 150, 92, 1088)
            e.Graphics.DrawLine(Pens.Blue, 122, 150, 122, 1088)
            e.Graphics.DrawLine(Pens.Blue, 192, 150, 192, 1088)
            e.Graphics.DrawLine(Pens.Blue, 322, 150, 322, 1088)
            e.Graphics.DrawLine(Pens.Blue, 352, 150, 352, 1088)
            e.Graphics.DrawLine(Pens.Blue, 392, 150, 392, 1088)
            e.Graphics.DrawLine(Pens.Blue, 442, 150, 442, 1088)
            e.Graphics.DrawLine(Pens.Blue, 482, 150, 482, 1088)
            e.Graphics.DrawLine(Pens.Blue, 542, 150, 542, 1088)
            e.Graphics.DrawLine(Pens.Blue, 592, 150, 592, 1088)
            e.Graphics.DrawLine(Pens.Blue, 742, 150, 742, 1088)

            e.Graphics.DrawString("P.i", Font3, Brushes.Black, 65, 155)
            e.Graphics.DrawString("P.r", Font3, Brushes.Black, 95, 155)
            e.Graphics.DrawString(X_String_Print(1), Font3, Brushes.Black, 124, 155)
            e.Graphics.DrawString(X_String_Print(2), Font3, Brushes.Black, 194, 155)
            e.Graphics.DrawString("G.", Font3, Brushes.Black, 324, 155)
            e.Graphics.DrawString("Pv.", Font3, Brushes.Black, 356, 155)
            e.Graphics.DrawString("Re.", Font3, Brushes.Black, 404, 155)
            e.Graphics.DrawString("P20", Font3, Brushes.Black, 444, 155)
            e.Graphics.DrawString(X_String_Print(3), Font3, Brushes.Black, 486, 155)
            e.Graphics.DrawString("Rst", Font3, Brushes.Black, 546, 155)
            e.Graphics.DrawString(X_String_Print(4), Font3, Brushes.Black, 618, 155)
            e.Graphics.DrawString("D", Font3, Brushes.Black, 745, 155)

            For i = 1 To X_Lin_Pag
                X_Rec_Dn += 1
                Legge_Qso(1, X_Rec_Dn, 0)

                Dim X_Pos_y_1 As Integer
                X_Pos_y_1 = 177 + X_Pos_y

                ' Same colour rule as the full layout; the black branch uses the smaller regular
                ' font for most cells.
                If X_str(4) = "M" And X_str(12) = "N" Then
                    e.Graphics.DrawString(X_str(0), Font4, Brushes.Black, 77, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(1), Font4, Brushes.Black, 107, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(2), Font6, Brushes.Black, 125, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(3), Font6, Brushes.Black, 195, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(4), Font6, Brushes.Black, 328, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(5), Font6, Brushes.Black, 362, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(6), Font6, Brushes.Black, 400, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(14), Font6, Brushes.Black, 459, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(9), Font6, Brushes.Black, 493, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(8), Font6, Brushes.Black, 552, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(10), Font6, Brushes.Black, 603, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(11), Font6, Brushes.Black, 673, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(12), Font6, Brushes.Black, 745, 177 + X_Pos_y)

                Else
                    e.Graphics.DrawString(X_str(0), Font4, Brushes.Blue, 77, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(1), Font4, Brushes.Blue, 107, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(2), Font4, Brushes.Blue, 125, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(3), Font4, Brushes.Blue, 195, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(4), Font4, Brushes.Blue, 328, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(5), Font4, Brushes.Blue, 362, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(6), Font4, Brushes.Blue, 400, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(14), Font4, Brushes.Blue, 459, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(9), Font6, Brushes.Blue, 493, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(8), Font4, Brushes.Blue, 552, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(10), Font4, Brushes.Blue, 603, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(11), Font4, Brushes.Blue, 673, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(12), Font4, Brushes.Blue, 745, 177 + X_Pos_y)

                End If
                If X_str(12) = "Y" Then
                    e.Graphics.DrawString(X_str(0), Font4, Brushes.Red, 77, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(1), Font4, Brushes.Red, 107, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(2), Font4, Brushes.Red, 125, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(3), Font4, Brushes.Red, 195, 177 + X_Pos_y)

                    e.Graphics.DrawString(X_str(4), Font4, Brushes.Red, 328, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(5), Font4, Brushes.Red, 362, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(6), Font4, Brushes.Red, 400, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(14), Font4, Brushes.Red, 459, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(9), Font4, Brushes.Red, 493, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(8), Font4, Brushes.Red, 552, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(10), Font4, Brushes.Red, 603, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(11), Font4, Brushes.Red, 673, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(12), Font4, Brushes.Red, 745, 177 + X_Pos_y)

                End If

                If X_Fine_Log = False Then
                    e.Graphics.DrawLine(Pens.Black, 62, X_Pos_y_1, 762, X_Pos_y_1)
                End If
                X_Pos_y += 19


            Next

            X_Pag_Dn += 1
            e.Graphics.DrawString(X_String_Print(5) & " n." & X_Pag_Dn, Font6, Brushes.Black, 650, 1100)
            ' Same end test against lbl_Page as the full layout.
            If X_Pag_Dn < CInt(lbl_Page.Text) - 1 Then
                e.HasMorePages = True
            Else
                X_Fine_Doc = True
                e.HasMorePages = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two-column page: each row shows contact X_Rec_Dm on the left and, through Legge_Qso, contact
    ''' X_Rec_Dm + 48 on the right, so one page covers 96 numbers. HasMorePages starts False here
    ''' and is set True only at the end of a log page.
    ''' </summary>
    Private Sub print_Dm_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles print_Dm.PrintPage
        Static X_Rec_Dm As Integer
        Static X_Pag_Dm As Integer


        e.HasMorePages = False
        Dim X_Pos_y As Double = 0

        X_cent.Alignment = StringAlignment.Center
        X_Left.Alignment = StringAlignment.Near
        X_Right.Alignment = StringAlignment.Far
        '
        'Dichiara la presenza del Logo voluto dall'OW che verrà inserito
        '
        print_Dn.DefaultPageSettings.Landscape = False
        Dim X_Logo As System.Drawing.Image = System.Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "logoup.png"))
        e.Graphics.DrawImage(X_Logo, 50, 35, 90, 80)
        e.Graphics.DrawString("LOG By " & X_Name, Font2, Brushes.Blue, 382, 50, X_cent)
        e.Graphics.DrawString(X_String_Print(0) & "Contest Italia ed Italiani all'estero", Font2, Brushes.Red, 382, 75, X_cent)
        e.Graphics.DrawImage(X_Logo, 700, 35, 90, 80)
        X_Logo.Dispose()
        '
        'Stampa il Riepilogo
        '
        If X_Fine_Doc Then

            ' Summary frame and contents are the same as in the normal layout.
            e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 700, 400)

            e.Graphics.DrawString(X_String_Print(6) & ":", Font2, Brushes.Black, 70, 170)
            e.Graphics.DrawString("Qso Country Rtx  :", Font3, Brushes.Black, 70, 210)
            e.Graphics.DrawString(X_str(35), Font5, Brushes.Red, 250, 210)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 210)
            e.Graphics.DrawString(X_str(43), Font5, Brushes.Red, 450, 210)

            e.Graphics.DrawString("Qso Country. Alt. :", Font3, Brushes.Black, 70, 235)
            e.Graphics.DrawString(X_str(36), Font5, Brushes.Red, 250, 235)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 235)
            e.Graphics.DrawString(X_str(44), Font5, Brushes.Red, 450, 235)

            e.Graphics.DrawString("Province    :", Font3, Brushes.Black, 70, 260)
            e.Graphics.DrawString(X_str(37), Font5, Brushes.Red, 250, 260)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 260)
            e.Graphics.DrawString(X_str(45), Font5, Brushes.Red, 450, 260)

            e.Graphics.DrawString("Country   :", Font3, Brushes.Black, 70, 285)
            e.Graphics.DrawString(X_str(39), Font5, Brushes.Red, 250, 285)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 285)
            e.Graphics.DrawString(X_str(46), Font5, Brushes.Red, 450, 285)

            e.Graphics.DrawString("Primi 20    :", Font3, Brushes.Black, 70, 310)
            e.Graphics.DrawString(X_str(41), Font5, Brushes.Red, 250, 310)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 310)
            e.Graphics.DrawString(X_str(48), Font5, Brushes.Red, 450, 310)

            e.Graphics.DrawString(X_String_Print(7) & " :", Font3, Brushes.Black, 70, 360)
            e.Graphics.DrawString(X_str(38), Font5, Brushes.Red, 250, 360)

            e.Graphics.DrawString(X_String_Print(8) & " :", Font3, Brushes.Black, 70, 385)
            e.Graphics.DrawString(X_str(33), Font5, Brushes.Red, 250, 385)
            e.Graphics.DrawString(X_String_Print(10) & " :", Font3, Brushes.Black, 70, 410)
            e.Graphics.DrawString(X_String_Print(17), Font3, Brushes.Black, 370, 410)
            e.Graphics.DrawString(X_str(42), Font5, Brushes.Red, 450, 410)

            e.Graphics.DrawString(X_String_Print(14), Font3, Brushes.Black, 70, 465)
            e.Graphics.DrawString(X_String_Print(15), Font3, Brushes.Red, 70, 490)
            e.Graphics.DrawString(X_String_Print(16), Font3, Brushes.Blue, 70, 515)
            e.Graphics.DrawString(X_String_Print(11), Font2, Brushes.Red, 70, 690)
            e.Graphics.DrawString(X_String_Print(12), Font2, Brushes.Red, 70, 720)

            X_Pag_Dm += 1
            e.Graphics.DrawString(X_String_Print(5) & " n." & X_Pag_Dm, Font6, Brushes.Black, 650, 1100)
            e.HasMorePages = False
            X_Pag_Dm = 0
            X_Rec_Dm = 0
            X_Fine_Doc = False
            X_Fine_Log = False
            '
            'Stampa il Log
            '
        Else
            ' Frame 728 wide, holding two sets of seven columns.
            e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 728, 938)

            e.Graphics.DrawLine(Pens.Blue, 92, 150, 92, 1088)
            e.Graphics.DrawLine(Pens.Blue, 122, 150, 122, 1088)
            e.Graphics.DrawLine(Pens.Blue, 202, 150, 202, 1088)
            e.Graphics.DrawLine(Pens.Blue, 334, 150, 334, 1088)
            e.Graphics.DrawLine(Pens.Blue, 364, 150, 364, 1088)
            e.Graphics.DrawLine(Pens.Blue, 394, 150, 394, 1088)

            ' The double rule at 425 and 426 marks the border between the left and right column
            ' sets.
            e.Graphics.DrawLine(Pens.Blue, 425, 150, 425, 1088)
            e.Graphics.DrawLine(Pens.Blue, 426, 150, 426, 1088)
            e.Graphics.DrawLine(Pens.Blue, 456, 150, 456, 1088)
            e.Graphics.DrawLine(Pens.Blue, 486, 150, 486, 1088)
            e.Graphics.DrawLine(Pens.Blue, 566, 150, 566, 1088)
            e.Graphics.DrawLine(Pens.Blue, 696, 150, 696, 1088)
            e.Graphics.DrawLine(Pens.Blue, 728, 150, 728, 1088)
            e.Graphics.DrawLine(Pens.Blue, 758, 150, 758, 1088)

            e.Graphics.DrawString("P.i", Font3, Brushes.Black, 65, 155)
            e.Graphics.DrawString("P.r", Font3, Brushes.Black, 95, 155)
            e.Graphics.DrawString(X_String_Print(1), Font3, Brushes.Black, 131, 155)
            e.Graphics.DrawString(X_String_Print(2), Font3, Brushes.Black, 225, 155)
            e.Graphics.DrawString("Pv", Font3, Brushes.Black, 340, 155)
            e.Graphics.DrawString("p20", Font3, Brushes.Black, 363, 155)
            e.Graphics.DrawString("An", Font3, Brushes.Black, 397, 155)

            e.Graphics.DrawString("P.i.", Font3, Brushes.Black, 428, 155)
            e.Graphics.DrawString("P.r", Font3, Brushes.Black, 458, 155)
            e.Graphics.DrawString(X_String_Print(1), Font3, Brushes.Black, 492, 155)
            e.Graphics.DrawString(X_String_Print(2), Font3, Brushes.Black, 584, 155)
            e.Graphics.DrawString("Pv", Font3, Brushes.Black, 700, 155)
            e.Graphics.DrawString("p20", Font3, Brushes.Black, 726, 155)
            e.Graphics.DrawString("An", Font3, Brushes.Black, 760, 155)

            For i = 1 To X_Lin_Pag
                X_Rec_Dm += 1
                Legge_Qso(1, X_Rec_Dm, 0)

                Dim X_Pos_y_1 As Integer
                X_Pos_y_1 = 177 + X_Pos_y

                ' Left colour rule on the two-column slots: COL_ANN in slot 4 must be "N", and
                ' then GEN_OPE "M" in slot 5 prints black while anything else prints blue. Any
                ' other COL_ANN, including the empty value of a missing contact, prints red.
                If X_str(4) = "N" Then
                    If X_str(5) = "M" Then
                        e.Graphics.DrawString(X_str(0), Font4, Brushes.Black, 77, 177 + X_Pos_y, X_cent)
                        e.Graphics.DrawString(X_str(1), Font4, Brushes.Black, 107, 177 + X_Pos_y, X_cent)
                        e.Graphics.DrawString(X_str(2), Font6, Brushes.Black, 130, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(3), Font6, Brushes.Black, 225, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(12), Font6, Brushes.Black, 340, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(14), Font6, Brushes.Black, 376, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(4), Font6, Brushes.Black, 399, 177 + X_Pos_y)
                    Else
                        e.Graphics.DrawString(X_str(0), Font4, Brushes.Blue, 77, 177 + X_Pos_y, X_cent)
                        e.Graphics.DrawString(X_str(1), Font4, Brushes.Blue, 107, 177 + X_Pos_y, X_cent)
                        e.Graphics.DrawString(X_str(2), Font4, Brushes.Blue, 130, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(3), Font4, Brushes.Blue, 225, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(12), Font4, Brushes.Blue, 340, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(14), Font4, Brushes.Blue, 376, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(4), Font4, Brushes.Blue, 397, 177 + X_Pos_y)
                    End If
                Else
                    e.Graphics.DrawString(X_str(0), Font4, Brushes.Red, 77, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(1), Font4, Brushes.Red, 107, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(2), Font4, Brushes.Red, 130, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(3), Font4, Brushes.Red, 225, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(12), Font4, Brushes.Red, 340, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(14), Font4, Brushes.Red, 376, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(4), Font4, Brushes.Red, 397, 177 + X_Pos_y)
                End If
                ' The right half applies the same rule to slots 10 and 11.
                If X_str(10) = "N" Then
                    If X_str(11) = "M" Then
                        e.Graphics.DrawString(X_str(6), Font6, Brushes.Black, 441, 177 + X_Pos_y, X_cent)
                        e.Graphics.DrawString(X_str(7), Font6, Brushes.Black, 471, 177 + X_Pos_y, X_cent)
                        e.Graphics.DrawString(X_str(8), Font6, Brushes.Black, 495, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(9), Font6, Brushes.Black, 607, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(13), Font6, Brushes.Black, 687, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(15), Font6, Brushes.Black, 707, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(10), Font6, Brushes.Black, 738, 177 + X_Pos_y)
                    Else
                        e.Graphics.DrawString(X_str(6), Font4, Brushes.Blue, 441, 177 + X_Pos_y, X_cent)
                        e.Graphics.DrawString(X_str(7), Font4, Brushes.Blue, 471, 177 + X_Pos_y, X_cent)
                        e.Graphics.DrawString(X_str(8), Font4, Brushes.Blue, 495, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(9), Font4, Brushes.Blue, 607, 177 + X_Pos_y)
                        e.Graphics.DrawString(X_str(10), Font4, Brushes.Blue, 738, 177 + X_Pos_y)

                    End If
                Else
                    e.Graphics.DrawString(X_str(6), Font4, Brushes.Red, 441, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(7), Font4, Brushes.Red, 471, 177 + X_Pos_y, X_cent)
                    e.Graphics.DrawString(X_str(8), Font4, Brushes.Red, 495, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(9), Font4, Brushes.Red, 607, 177 + X_Pos_y)
                    e.Graphics.DrawString(X_str(10), Font4, Brushes.Red, 738, 177 + X_Pos_y)
                End If
                ' Unlike the other layouts, the separator is drawn on every row, past the end of
                ' the log too.
                e.Graphics.DrawLine(Pens.Black, 62, X_Pos_y_1, 791, X_Pos_y_1)
                X_Pos_y += 19


            Next
            ' The right column printed the next X_Lin_Pag contacts: the next page starts after them.
            X_Rec_Dm += X_Lin_Pag

            ' With 48 rows, page 1 prints 1 to 48 beside 49 to 96 and leaves X_Rec_Dm at 96, so
            ' page 2 opens with 97.
            X_Pag_Dm += 1
            e.Graphics.DrawString(X_String_Print(5) & " n." & X_Pag_Dm, Font6, Brushes.Black, 650, 1100)
            ' Same end test against lbl_Page, which Conta_Qso sized at 96 contacts a page for this
            ' layout.
            If X_Pag_Dm < CInt(lbl_Page.Text) - 1 Then
                e.HasMorePages = True
            Else
                X_Fine_Doc = True
                e.HasMorePages = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the default printer's name. A new PageSettings refers to the default printer, and the
    ''' label is set when an installed printer's name matches it; if nothing matches, the label
    ''' keeps its previous text.
    ''' </summary>
    Private Sub Stampanti_Inst()

        'lista le stampanti installate, incluso lo spooler XPS.
        Dim settings As New System.Drawing.Printing.PageSettings()
        Dim sPrinters As System.Drawing.Printing.PrinterSettings.StringCollection
        sPrinters = System.Drawing.Printing.PrinterSettings.InstalledPrinters


        Dim i As Integer
        Dim sPrinterName As String
        For i = 0 To sPrinters.Count - 1

            sPrinterName = sPrinters(i)
            '
            'Verifica Stampante
            '
            If sPrinters(i) = settings.PrinterSettings.PrinterName Then
                lbl_Printer.Text = sPrinters(i)
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Counts the log's contacts into X_Tot_Rec and lbl_Qso, then writes the page total for the
    ''' current layout into lbl_Page: log pages rounded up, plus one summary page. The PrintPage
    ''' handlers stop at this total, so it is recomputed before every preview or print.
    ''' </summary>
    Private Sub Conta_Qso()
        '
        'Conta il numero totale dei Qso
        '
        Dim X_Cont_t As Integer = 0
        '
        ' X_Sc = 1
        'Ricerca Contatore Qso Log
        '
        Crea_sSQL(1)

        X_Cmd = New SqlCeCommand(sSQL(1), X_Con_Ita)
        Dim objReader_0 As SqlCeDataReader
        '
        'Tesy se il dataBase è aperto
        '
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        '
        ' Ricerca Dati Log
        '
        objReader_0 = X_Cmd.ExecuteReader

        Do While objReader_0.Read()
            ' COUNT(*) returns one row; X_Tot_Rec receives the count through implicit conversion
            ' from its text.
            X_Tot_Rec = ((objReader_0("X_Tot").ToString))
            lbl_Qso.Text = ((objReader_0("X_Tot").ToString))
        Loop
        objReader_0.Close()

        X_Con_Ita.Close()
        ' An empty log sets X_error and leaves lbl_Page unchanged; nothing here sets X_error back
        ' to False.
        If X_Tot_Rec < 1 Then
            X_error = True
        Else

            Select Case X_Scelta
                Case 0
                    '
                    'Conta il numero di pagine
                    '
                    If X_Tot_Rec < X_Page_Rec Then
                        ' Fewer contacts than one page means one log page plus the summary.
                        lbl_Page.Text = "2"
                    Else
                        ' The Double quotient is rounded when stored in the Integer, so Int
                        ' changes nothing, and the check below adds a page only when that rounding
                        ' went down. The result is the ceiling either way. At 30 a page, 100
                        ' contacts give 3.33 → 3, and 90 < 100 adds one → 4, then 5 with the
                        ' summary. Eighty contacts give 2.67 → 3 with no addition, then 4.
                        X_Cont_t = X_Tot_Rec / X_Page_Rec
                        X_Cont_t = Int(X_Cont_t)
                        '
                        'Verifica le pagine Dispari da aggiungere
                        '
                        If X_Page_Rec * X_Cont_t < X_Tot_Rec Then
                            X_Cont_t = X_Cont_t + 1
                        End If
                        'Aggiunge i fogli di riepilogo iniziale
                        '
                        X_Cont_t = X_Cont_t + 1
                        lbl_Page.Text = Trim(Str(X_Cont_t))
                    End If
                Case 1

                    If X_Tot_Rec < X_Page_Rec Then
                        lbl_Page.Text = "2"
                        X_Pag_Num = 1
                    Else

                        X_Cont_t = X_Tot_Rec / X_Page_Rec
                        X_Cont_t = Int(X_Cont_t)
                        '
                        'Verifica le pagine Dispari da aggiungere
                        '
                        If X_Page_Rec * X_Cont_t < X_Tot_Rec Then
                            X_Cont_t = X_Cont_t + 1
                        End If
                        '
                        'Aggiunge i fogli di riepilogo iniziale
                        '
                        X_Cont_t = X_Cont_t + 1
                        X_Pag_Num = X_Cont_t
                        lbl_Page.Text = Trim(Str(X_Cont_t))
                    End If

                Case 2
                    '
                    'Stampa su due colonne
                    '
                    Dim X_div As Integer = X_Page_Rec * 2
                    ' A two-column page holds X_Page_Rec × 2 contacts, 96 with 48 rows. For
                    ' example, 200 contacts give 200 / 96 = 2.08 → 2, and 192 < 200 adds one → 3,
                    ' then 4 with the summary.
                    If X_Tot_Rec < X_div Then
                        lbl_Page.Text = "2"
                    Else

                        X_Cont_t = X_Tot_Rec / X_div
                        X_Cont_t = Int(X_Cont_t)
                        '
                        'Verifica le pagine Dispari da aggiungere
                        '
                        If X_Cont_t < 1 Then
                            X_Cont_t = 1
                        End If
                        If X_div * X_Cont_t < X_Tot_Rec Then
                            X_Cont_t = X_Cont_t + 1
                        End If
                        'Aggiunge i fogli di riepilogo iniziale
                        '
                        X_Cont_t = X_Cont_t + 1
                        lbl_Page.Text = Trim(Str(X_Cont_t))
                    End If

            End Select
        End If


    End Sub


End Class
