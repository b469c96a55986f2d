' Edits program options stored in OPTION_PROG of Ita_db.sdf and remembers this window's position
' in POS_FORM. On load, Carica_Dati reads the options into X_Old_S, and Assegna_Dati copies them
' to the combo boxes and shared flags; Legge_Pos then moves the window to its saved spot. Each
' combo stays locked until its M button unlocks it, and its C button restores the loaded value. A
' combo change updates the shared flags and other forms at once, but btn_Sav writes to the
' database only when Controlla_Upd finds a difference. Closing the form saves the position and
' closes the connections.
Imports System.Data.SqlServerCe

Public Class frm_Option

    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Heigt As Integer

    ''' <summary>
    ''' Set only by btn_Uscit_Click; while False, FormClosing cancels any close the user starts.
    ''' </summary>
    Dim X_Esci As Boolean
    ''' <summary>
    ''' The X_Pos_Form pair feeds the UPDATE in Salva_Pos, while the X_Form_Pos pair receives the
    ''' values read by Legge_Pos; LocationChanged keeps both pairs equal.
    ''' </summary>
    Dim X_Pos_X As Integer
    Dim X_Pos_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    ''' <summary>
    ''' Key of this form's row in POS_FORM, used by both the read and the update of the position.
    ''' </summary>
    Dim X_Form_Num As Integer = 3

    'Stringhe per operazioni sul DB
    Dim sSQL(12) As String
    Dim cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    'Variabili Dati
    Dim X_Old_S(11) As String
    ''' <summary>
    ''' Result of Controlla_Upd: True as soon as one shown value differs from what was loaded.
    ''' </summary>
    Dim X_Upd As Boolean

    Private Sub frm_Option_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The position is written before the connections are closed; Salva_Pos opens and closes
        ' X_Con_ita itself.
        Call Salva_Pos()
        X_Con_ita.Close()
        X_Con_Dbg.Close()
        Me.Dispose()
    End Sub

    Private Sub frm_Option_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closes from the window's own close box are refused, so the form can only be left through
        ' btn_Uscit (directly, via F2, or at the end of a save), or by a non-user close reason.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Option_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case e.Control And Keys.F1
                mod_New_Help.Apre_CHM("Introduzione.htm", Me)
            ' F1 opens the options help page, F2 acts as the exit button and F9 as the save
            ' button; the other listed keys do nothing here.
            Case Keys.F1
                mod_New_Help.Apre_CHM("Opzioni.htm", Me)
            Case Keys.F2
                Call btn_Uscit_Click(sender, e)
            Case Keys.F3
            Case Keys.F4
            Case Keys.F5
            Case Keys.F6
            Case Keys.F7
            Case Keys.F8
            Case Keys.F9
                Call btn_Sav_Click(sender, e)
            Case Keys.F10
            Case Keys.F11
            Case Keys.F12
            Case Keys.Escape
            Case e.Alt And e.Shift And Keys.D
        End Select
    End Sub

    Private Sub frm_Option_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Carica_Dati()
        Call Assegna_Stringhe()
        Call Assegna_Img()
        Call Legge_Pos()
    End Sub

    Private Sub frm_Option_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Setting Location in Legge_Pos also raises this event, so the saved pair matches the
        ' restored position even if the user never moves the form.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
    End Sub

    Private Sub frm_Option_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' X_Color paints a vertical gradient, cyan at the top and yellow at the bottom edge;
        ' otherwise the fill uses transparent colours and leaves the background unchanged.
        If X_Color = True Then
            Dim Color1 As Color = Color.Cyan
            Dim Color2 As Color = Color.Yellow
            Dim MyBrush As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color1, Color2)
            e.Graphics.FillRectangle(MyBrush, 0, 0, Me.Width, Me.Height)
            MyBrush.Dispose()
        Else
            Dim Color1 As Color = Color.Transparent
            Dim Color2 As Color = Color.Transparent
            Dim MyBrush As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color1, Color2)
            e.Graphics.FillRectangle(MyBrush, 0, 0, Me.Width, Me.Height)
            MyBrush.Dispose()
        End If
    End Sub

    Private Sub frm_Option_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' The gradient ends at the current height, so it must be redrawn whenever the size
        ' changes.
        Me.Invalidate()
    End Sub

    Private Sub btn_M01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_M01.Click
        ' Unlocks one option for editing, highlights it in yellow and swaps the modify button for
        ' its cancel button; the other M handlers do the same for their own combo.
        cmb_Color.Enabled = True
        cmb_Color.BackColor = Color.Yellow
        btn_M01.Visible = False
        btn_C01.Visible = True
    End Sub

    Private Sub btn_M02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_M02.Click
        cmb_P20.Enabled = True
        cmb_P20.BackColor = Color.Yellow
        btn_M02.Visible = False
        btn_C02.Visible = True
    End Sub

    Private Sub btn_M03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_M03.Click
        cmb_Mult.Enabled = True
        cmb_Mult.BackColor = Color.Yellow
        btn_M03.Visible = False
        btn_C03.Visible = True
    End Sub

    Private Sub btn_M04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_M04.Click
        cmb_Aw.Enabled = True
        cmb_Aw.BackColor = Color.Yellow
        btn_M04.Visible = False
        btn_C04.Visible = True
    End Sub

    Private Sub btn_M05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_M05.Click
        cmb_Sit.Enabled = True
        cmb_Sit.BackColor = Color.Yellow
        btn_M05.Visible = False
        btn_C05.Visible = True
    End Sub

    Private Sub btn_C01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_C01.Click

        cmb_Color.Enabled = False
        ' Restores the value loaded by Carica_Dati (already normalised to Y/N by Assegna_Dati) and
        ' locks the combo again.
        cmb_Color.Text = X_Old_S(1)
        cmb_Color.BackColor = Color.White
        btn_M01.Visible = True
        btn_C01.Visible = False
    End Sub

    Private Sub btn_C02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_C02.Click
        cmb_P20.Enabled = False
        cmb_P20.BackColor = Color.White
        cmb_P20.Text = X_Old_S(2)
        btn_M02.Visible = True
        btn_C02.Visible = False
    End Sub

    Private Sub btn_C03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_C03.Click
        cmb_Mult.Enabled = False
        cmb_Mult.BackColor = Color.White
        cmb_Mult.Text = X_Old_S(3)
        btn_M03.Visible = True
        btn_C03.Visible = False
    End Sub

    Private Sub btn_C04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_C04.Click
        cmb_Aw.Enabled = False
        cmb_Aw.BackColor = Color.White
        cmb_Aw.Text = X_Old_S(4)
        btn_M04.Visible = True
        btn_C04.Visible = False
    End Sub

    Private Sub btn_C05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_C05.Click
        cmb_Sit.Enabled = False
        cmb_Sit.BackColor = Color.White
        ' The situation option is kept at index 11 of X_Old_S, not 5, because indices 5 to 10 hold
        ' folders and the language.
        cmb_Sit.Text = X_Old_S(11)
        btn_M05.Visible = True
        btn_C05.Visible = False
    End Sub

    Private Sub btn_Audio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Audio.Click
        frm_Volume.ShowDialog()
    End Sub

    Public Sub btn_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav.Click

        ' When nothing differs from the loaded values, the method returns and the form stays open.
        Call Controlla_Upd()
        If X_Upd = False Then Exit Sub

        Call Salva_Dati()
        ' Flags for other code that the saved options have changed; the reload then makes X_Old_S
        ' match what was written before the form closes.
        X_Backup = True
        Call Carica_Dati()
        Me.Refresh()
        Call btn_Uscit_Click(sender, e)

    End Sub

    Private Sub btn_Uscit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Uscit.Click
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub cmb_Color_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Color.SelectedIndexChanged
        ' Only the exact text "Y" enables the option; any other text, including an empty one,
        ' disables it. The shared flag changes immediately, before any save.
        If cmb_Color.Text = "Y" Then
            X_Color = True
        Else
            X_Color = False
        End If
        Me.Refresh()
    End Sub

    Private Sub cmb_P20_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_P20.SelectedIndexChanged
        If cmb_P20.Text = "Y" Then
            X_P20 = True
        Else
            X_P20 = False
        End If
    End Sub

    Private Sub cmb_Mult_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Mult.SelectedIndexChanged
        If cmb_Mult.Text = "Y" Then
            X_Multilog = True
            ' Enabling multilog unlocks the log menus on two other forms and the main menu, and
            ' makes frm_Main reread its data through Legge_Abbin; disabling locks them again and
            ' clears the three function-key values.
            frm_Log_Ita.tsm_Log.Enabled = True
            Frm_Log_Ita_Sit.tsm_Log.Enabled = True
            frm_Main.GestioneMultilogToolStripMenuItem.Enabled = True
            Call frm_Main.Legge_Abbin()
        Else
            X_Multilog = False
            frm_Log_Ita.tsm_Log.Enabled = False
            Frm_Log_Ita_Sit.tsm_Log.Enabled = False
            frm_Main.GestioneMultilogToolStripMenuItem.Enabled = False
            X_Key_F10 = 0
            X_Key_F11 = 0
            X_Key_F12 = 0
        End If
    End Sub

    Private Sub cmb_Aw_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Aw.SelectedIndexChanged
        If cmb_Aw.Text = "Y" Then
            X_Aw = True
        Else
            X_Aw = False
        End If
    End Sub

    Private Sub cmb_Sit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Sit.SelectedIndexChanged
        ' Keeps the two mutually exclusive Yes/No menu checks on frm_Main in step with the combo.
        If cmb_Sit.Text = "Y" Then
            X_Situa = True
            frm_Main.Sit_Si_Mst.Checked = True
            frm_Main.Sit_No_Mst.Checked = False
        Else
            X_Situa = False
            frm_Main.Sit_Si_Mst.Checked = False
            frm_Main.Sit_No_Mst.Checked = True
        End If
    End Sub

    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        ' Builds the SQL for the requested slot into sSQL at the same index; slot 12 is left
        ' untouched.
        Select Case X_Sc
            Case 0  'Caricamento delle Impostazioni salvate
                sSQL(0) = "SELECT * FROM OPTION_PROG "
            Case 2  'Update dati in Option_Prog
                ' The UPDATE has no WHERE clause, so it rewrites every row of OPTION_PROG. The
                ' language goes in as the number X_Lang_V, while the Y/N values are parameters
                ' filled by Salva_Dati.
                sSQL(2) = "UPDATE OPTION_PROG SET "
                sSQL(2) = sSQL(2) & "LANGUAGE = " & X_Lang_V & ","
                sSQL(2) = sSQL(2) & "COLOR_FORM = @COLOR_FORM,"
                sSQL(2) = sSQL(2) & "ABIL_P20 = @ABIL_P20,"
                sSQL(2) = sSQL(2) & "ABIL_AW = @ABIL_AW,"
                sSQL(2) = sSQL(2) & "MULTI_LOG = @MULTI_LOG,"
                sSQL(2) = sSQL(2) & "ABIL_SITUA = @ABIL_SITUA "
            Case 10 'caric X
                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11 'save
                sSQL(11) = "UPDATE POS_FORM SET "
                ' The coordinates are integers concatenated into the text, e.g. 120 and 80 give
                ' "POS_X = 120, POS_Y = 80 WHERE NUM_FORM = 3".
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
            Case 12 'caric ultima azione
        End Select
    End Sub
    Sub Carica_Dati()
        'Attingere ovviamente ai dati salvati su DB
        'Caricamento Elementi di Controllo
        Call Crea_sSQL(0)
        cmd = New SqlCeCommand(sSQL(0), X_Con_ita)
        If X_Con_ita.State = ConnectionState.Closed Then
            X_Con_ita.Open()
        End If
        ' The reader and then the connection are closed in Finally, so X_Con_ita is closed again
        ' even when reading a column fails.
        Dim X_Reader As SqlCeDataReader = cmd.ExecuteReader()
        Try
        ' Each row overwrites X_Old_S, so with several rows the last one read wins; with no rows,
        ' the entries keep their earlier values (Nothing on the first load). Index 0 is not used.
        Do While X_Reader.Read()
            X_Old_S(1) = X_Reader("COLOR_FORM").ToString
            X_Old_S(2) = X_Reader("ABIL_P20").ToString
            X_Old_S(3) = X_Reader("MULTI_LOG").ToString
            X_Old_S(4) = X_Reader("ABIL_AW").ToString
            X_Old_S(5) = X_Reader("PER_BACKUP").ToString
            X_Old_S(6) = X_Reader("PER_EXPORT").ToString
            X_Old_S(7) = X_Reader("LANGUAGE").ToString
            X_Old_S(8) = X_Reader("PER_LOG").ToString
            X_Old_S(9) = X_Reader("PER_DOW").ToString
            X_Old_S(10) = X_Reader("PER_DOWN_OLD").ToString
            X_Old_S(11) = X_Reader("ABIL_SITUA").ToString
        Loop
        Finally
            X_Reader.Close()
            X_Con_ita.Close()
        End Try
        ' Assegna_Dati runs after the connection is closed and turns the raw strings into combo
        ' text and shared flags.
        Call Assegna_Dati()
    End Sub
    Private Sub Assegna_Stringhe()
        Me.Text = "Impostazioni"
        lbl_Avvis.Text = "ATTENZIONE Prima di effetture delle modifiche si consiglia di Leggere La Guida con F1"

    End Sub


    Private Sub Assegna_Img()
        btn_Audio.Image = My.Resources.Resources.speaker_01
        btn_Sav.Image = My.Resources.Resources.Save_01
        btn_Uscit.Image = My.Resources.Resources.Exit_07
        pic_Static.Image = My.Resources.Resources.Flag_1
        pic_Lang.Image = My.Resources.Resources.Flag_1
    End Sub
    Private Sub Assegna_Dati()
        ' Folder options are stored as names relative to the user's Documents folder; a stored
        ' value of "Backup" becomes the Documents path followed by "\Backup".
        Dim X_Path_Doc As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\"
        cmb_Color.Text = X_Old_S(1)
        If X_Old_S(1) = "Y" Then
            X_Color = True
        Else
            X_Color = False
            ' Anything other than "Y", including Nothing when no row was read, is stored back as
            ' "N". This lets Controlla_Upd compare against the same text the combo shows.
            X_Old_S(1) = "N"
            cmb_Color.Text = X_Old_S(1)
        End If
        cmb_P20.Text = X_Old_S(2)
        If X_Old_S(2) = "Y" Then
            X_P20 = True
        Else
            X_P20 = False
            X_Old_S(2) = "N"
            cmb_P20.Text = X_Old_S(2)
        End If
        cmb_Mult.Text = X_Old_S(3)
        If X_Old_S(3) = "Y" Then
            X_Multilog = True
        Else
            X_Multilog = False
            X_Old_S(3) = "N"
            cmb_Mult.Text = X_Old_S(3)
        End If
        cmb_Aw.Text = X_Old_S(4)
        If X_Old_S(4) = "Y" Then
            X_Aw = True
        Else
            X_Aw = False
            X_Old_S(4) = "N"
            cmb_Aw.Text = X_Old_S(4)
        End If
        lbl_Back.Text = X_Path_Doc & X_Old_S(5)
        X_Per_Backup = X_Path_Doc & X_Old_S(5)
        lbl_Expo.Text = X_Path_Doc & X_Old_S(6)
        X_Per_Export = X_Path_Doc & X_Old_S(6)
        lbl_Logs.Text = X_Path_Doc & X_Old_S(8)
        X_Per_Log = X_Path_Doc & X_Old_S(8)
        lbl_Download.Text = X_Path_Doc & X_Old_S(9)
        X_Per_Dow = X_Path_Doc & X_Old_S(9)
        lbl_Down_Old.Text = X_Path_Doc & X_Old_S(10)
        X_Per_Dow_Old = X_Path_Doc & X_Old_S(10)
        cmb_Sit.Text = X_Old_S(11)
        ' Unlike the four options above, the situation value is not normalised to "N", so
        ' X_Old_S(11) keeps the raw stored text.
        If X_Old_S(11) = "Y" Then
            X_Situa = True
        Else
            X_Situa = False
        End If
    End Sub
    Private Sub Controlla_Upd()
        X_Upd = False
        ' Checks stop at the first difference; the order only affects how soon the method returns,
        ' not its result.
        If X_Old_S(1) <> cmb_Color.Text Then
            X_Upd = True
            Exit Sub
        End If
        If X_Old_S(2) <> cmb_P20.Text Then
            X_Upd = True
            Exit Sub
        End If
        If X_Old_S(3) <> cmb_Mult.Text Then
            X_Upd = True
            Exit Sub
        End If
        If X_Old_S(4) <> cmb_Aw.Text Then
            X_Upd = True
            Exit Sub
        End If
        ' The language is compared as a number against X_Lang_V, so a language chosen elsewhere in
        ' the program also counts as a change to save.
        If CInt(X_Old_S(7)) <> X_Lang_V Then
            X_Upd = True
            Exit Sub
        End If
        If X_Old_S(11) <> cmb_Sit.Text Then
            X_Upd = True
            Exit Sub
        End If
    End Sub

    'INIZIO procedure per caricamento e salvataggio Pos Form
    Private Sub Legge_Pos()
        Call Crea_sSQL(10)
        cmd = New SqlCeCommand(sSQL(10), X_Con_ita)
        If X_Con_ita.State = ConnectionState.Closed Then
            X_Con_ita.Open()
        End If
        Dim X_Reader As SqlCeDataReader = cmd.ExecuteReader()
        Try
        Do While X_Reader.Read()
            ' The columns are read as text and converted to Integer on assignment. If no row
            ' matches NUM_FORM 3, the pair keeps its current values and the form moves there.
            X_Form_Pos_X = X_Reader("POS_X").ToString
            X_Form_Pos_Y = X_Reader("POS_Y").ToString
        Loop
        Finally
            X_Reader.Close()
            X_Con_ita.Close()
        End Try
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)

    End Sub
    Private Sub Salva_Pos()
        Call Crea_sSQL(11)
        cmd = New SqlCeCommand(sSQL(11), X_Con_ita)
        If X_Con_ita.State = ConnectionState.Closed Then
            X_Con_ita.Open()
        End If
        ' Changes only an existing row; if POS_FORM has no row for NUM_FORM 3, nothing is stored.
        cmd.ExecuteNonQuery()
        X_Con_ita.Close()
    End Sub
    'FINE procedure per caricamento e salvataggio Pos Form

    Sub Salva_Dati()
        Call Crea_sSQL(2)
        cmd = New SqlCeCommand(sSQL(2), X_Con_ita)
        ' Values are trimmed before being written, so padding in the combo text never reaches the
        ' database; the columns receive the literal combo text such as "Y" or "N".
        cmd.Parameters.AddWithValue("@COLOR_FORM", Trim(cmb_Color.Text))
        cmd.Parameters.AddWithValue("@ABIL_P20", Trim(cmb_P20.Text))
        cmd.Parameters.AddWithValue("@ABIL_AW", Trim(cmb_Aw.Text))
        cmd.Parameters.AddWithValue("@MULTI_LOG", Trim(cmb_Mult.Text))
        cmd.Parameters.AddWithValue("@ABIL_SITUA", Trim(cmb_Sit.Text))

        If X_Con_ita.State = ConnectionState.Closed Then
            X_Con_ita.Open()
        End If
        cmd.ExecuteNonQuery()
        X_Con_ita.Close()

    End Sub

End Class
