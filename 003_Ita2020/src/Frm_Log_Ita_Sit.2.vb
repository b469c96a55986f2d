' Lifecycle, keyboard and drawing handlers for a QSO entry form. Load reads saved settings and
' position, checks the internet link, applies language strings and images, fills the combos, shows
' the date, loads the header data and scores the QSOs, then puts the cursor in the prefix box.
' KeyDown turns function keys and Ctrl/Alt/Shift chords into calls to the form's button handlers
' and into prefix presets, so entry rarely needs the mouse. A user close is refused until the
' shared exit flag X_Esci is set. Once the form closes it saves its position, closes X_Con_Dbg and
' X_Con_Ita, and disposes itself.
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Data.OleDb

Partial Public Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lbl_Y3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lbl_Y5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Y2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Sc_Ita As System.Windows.Forms.Label
    Friend WithEvents lbl_Tn4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tn3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tn5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tn1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tn2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_Con As System.Windows.Forms.Label
    Friend WithEvents pan_Prov As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Prov As System.Windows.Forms.Label
    Friend WithEvents dgv_Pvc As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_Pv As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_Pvq As System.Windows.Forms.DataGridView
    Friend WithEvents pan_20 As System.Windows.Forms.Panel
    Friend WithEvents dgv_P20_C As System.Windows.Forms.DataGridView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dgv_P20 As System.Windows.Forms.DataGridView
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Scc As System.Windows.Forms.Label
    Friend WithEvents Pan_Country As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Dgv_Log_1 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_Cou As System.Windows.Forms.DataGridView
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_nu_20 As System.Windows.Forms.Label
    Friend WithEvents lbl_N_col As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tim_Vis As System.Windows.Forms.Timer
    Friend WithEvents ControlloVolumeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbl_P_Name As System.Windows.Forms.Label
    Friend WithEvents ControlloVolumeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private Sub Frm_Log_Ita_Sit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Position is saved before the connections close and the form is disposed, so it is stored
        ' while the form is still usable.
        Salva_Pos()

        X_Con_Dbg.Close()

        X_Con_Ita.Close()

        Dispose()

    End Sub

    ''' <summary>
    ''' Only a close by the user, such as the title-bar X or Alt+F4, is cancelled while X_Esci is
    ''' False. Closes for other reasons, such as application exit or Windows shutdown, go through.
    ''' </summary>
    Private Sub Frm_Log_Ita_Sit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then

            e.Cancel = True

        End If

    End Sub

    Private Sub Frm_Log_Ita_Sit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Combined-modifier cases depend on Boolean And: True is -1 with all bits set, so
        ' e.Control And Keys.F1 gives the F1 code when Control is held and 0 otherwise. Select
        ' Case takes the first match, so Ctrl+F1 lands on the first case before the plain F1 case
        ' below.
        Select Case e.KeyCode

            Case e.Control And Keys.F1 : Apre_CHM("Introduzione.htm", Me)

            Case CInt(Keys.F1) : Apre_CHM("InserimentoQso.htm", Me)

            Case CInt(Keys.F2) : btn_Uscit_Click(sender, e)

            Case CInt(Keys.F3) : btn_Inserim_Click(sender, e)

            Case CInt(Keys.F4) : btn_Agg_Click(sender, e)

            Case CInt(Keys.F5)

                ' F5 only works while a duplicate is flagged. It clears and hides the warning
                ' label, restores its normal colours and unlocks the progressive-number box for
                ' editing.
                If X_Dupe = True Then

                    lbl_Avvi.Text = ""

                    lbl_Avvi.BackColor = Color.White

                    lbl_Avvi.ForeColor = Color.Blue

                    lbl_Avvi.Visible = False

                    txt_Prog_R.Enabled = True

                    txt_Prog_R.Focus()

                End If

            Case CInt(Keys.F6)

                If X_Log_Cart_Use = True Then

                    ' Resource keys are built as "String" plus a base index plus the language
                    ' offset. With X_Lang_V = 0 this reads String65 and String66. Trim is needed
                    ' because Str puts a leading space before positive numbers.
                    lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(65 + X_Lang_V))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(66 + X_Lang_V)))

                    lbl_Avvi.Visible = True

                    X_Line_Empty = True

                    ' F6 fills in a placeholder entry: prefix 1, unit 0, received number 0 and
                    ' operator "Delete". It then enables Save and moves focus there, so one more
                    ' key press stores it.
                    X_Rice_New = "1AT0"

                    txt_Prefix.Text = "1"

                    txt_Unit.Text = "0"

                    lbl_Oper_L.Text = "Delete"

                    txt_Prog_R.Text = "0"

                    btn_Sav.Enabled = True

                    btn_Sav.Focus()

                End If

            Case CInt(Keys.F7)

            Case CInt(Keys.F8)

                ' X_Uscit is set before the main form is triggered and this form's exit runs, so
                ' those handlers see the exit state.
                X_Uscit = True

                My.Forms.frm_Main.Sit_No_Mst_Click(sender, e)

                My.Forms.frm_Main.tim_Situa.Enabled = True

                btn_Uscit_Click(sender, e)

            Case CInt(Keys.F9)

                ' F9 has two meanings: it saves while Save is enabled and otherwise runs a search.
                If btn_Sav.Enabled = True Then

                    btn_Sav_Click(sender, e)

                Else

                    btn_Find_Click(sender, e)

                End If

            Case CInt(Keys.F10)

                SendKeys.Send("{%}")

                ' F10 always sends the keystroke, but it switches to log 1 only in multilog mode,
                ' as F11 and F12 do for logs 2 and 3.
                If X_Multilog = True Then tsm_Log1_Click(sender, e)

            Case CInt(Keys.F11)

                If X_Multilog = True Then tsm_Log2_Click(sender, e)

            Case CInt(Keys.F12)

                If X_Multilog = True Then tsm_log3_Click(sender, e)

            Case CInt(Keys.Escape)

                btn_Clear_Click(sender, e)

            Case CInt(Keys.Space)

                ' With a prefix already typed, Space fills the club as "AT" and jumps to the unit
                ' box.
                If txt_Prefix.TextLength > 0 Then

                    txt_Club.Text = "AT"

                    txt_Unit.Focus()

                End If

            Case e.Control And e.Shift And Keys.O

                lbl_Oper_L.Text = "Multi"

                txt_Prog_R.Focus()

            ' Ctrl+Shift+M matches here and does nothing, which stops it from reaching the Ctrl+M
            ' prefix case further down.
            Case e.Control And e.Shift And Keys.M

            Case e.Control And e.Shift And Keys.Up

                My.Forms.frm_Volume.btn_Aumen_Click(sender, e)

                txt_Unit.Focus()

            Case e.Control And e.Shift And Keys.Down

                My.Forms.frm_Volume.btn_Meno_Click(sender, e)

                txt_Unit.Focus()

            Case e.Alt And e.Shift And Keys.D

                btn_Del_Click(sender, e)

            Case e.Control And Keys.I

                ' Ctrl+I/T/M/V/S preset the prefix and move on to the club box.
                txt_Prefix.Text = "1"

                txt_Club.Focus()

            Case e.Control And Keys.T

                txt_Prefix.Text = "15"

                txt_Club.Focus()

            Case e.Control And Keys.M

                txt_Prefix.Text = "36"

                txt_Club.Focus()

            Case e.Control And Keys.V

                txt_Prefix.Text = "138"

                txt_Club.Focus()

            ' This case must stay above Ctrl+S. With Shift up, e.Control And e.Shift gives 0, so
            ' plain Ctrl+S skips this case and matches the next one. With both held, this case
            ' wins and focus skips the club box.
            Case e.Control And e.Shift And Keys.S

                txt_Prefix.Text = "165"

                txt_Unit.Focus()

            Case e.Control And Keys.S

                txt_Prefix.Text = "165"

                txt_Club.Focus()

        End Select

    End Sub

    Private Sub Frm_Log_Ita_Sit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The date-change button is shown only when X_Log_Cart_Use is True.
        If X_Log_Cart_Use = True Then

            btn_Cambia_Data.Visible = True

        Else

            btn_Cambia_Data.Visible = False

        End If

        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))

        Legge_Aggior()

        Legge_Pos()

        Internet_Test()

        Assegna_Internet()

        If X_Multilog = True Then

            ' lbl_K_Log.Text set here is what Paint checks to choose the background gradient.
            lbl_K_Log.Text = X_Log_abb_Key

            lbl_K_Log.Visible = True
            lbl_mlog.Visible = True

        Else
            lbl_K_Log.Visible = False
            lbl_mlog.Visible = False

        End If

        Assegna_Stringhe() 'Language settings

        Assegna_Img()

        Carica_Cmb()

        Show_Data() 'Date on screen

        Carica_Dati() 'Data header

        Calcolo_Score() 'Score QSO

        Me.ActiveControl = txt_Prefix

    End Sub

    Private Sub Frm_Log_Ita_Sit_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

        ' The width is padded by 10 so the help window, placed at Location.X + X_Form_Width, opens
        ' just right of this form. Example: at (100,50) with width 800, help opens at (910,50) and
        ' the Mod position is (104,340).
        X_Form_Width = Me.Width + 10
        X_Pos_Form_X = Location.X
        X_Pos_Form_Y = Location.Y

        X_Agg_Pos_X = Location.X
        X_Agg_Pos_Y = Location.Y

        X_Help_Pos_X = Location.X + X_Form_Width
        X_Help_Pos_Y = Location.Y

        X_Mod_Pos_X = X_Pos_Form_X + 4
        X_Mod_Pos_Y = X_Pos_Form_Y + 290

        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y

    End Sub

    Private Sub Frm_Log_Ita_Sit_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim Col1, Col2 As Color
        Dim myBrush As Drawing2D.LinearGradientBrush = Nothing

        ' Painting happens only when X_Color is True. A key label other than N/F10/F11/F12 leaves
        ' myBrush as Nothing, so nothing is filled.
        If X_Color = True Then

            Select Case lbl_K_Log.Text

                Case "N"

                    Col1 = Color.Lime
                    Col2 = Color.Yellow

                    ' The gradient runs from (0,0) to (0,Height), so it is vertical: Col1 at the
                    ' top blends into Col2 at the bottom.
                    myBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0),
                    New Point(0, Height), Col1, Col2)

                    e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)

                Case "F10"

                    Col1 = Color.Cyan
                    Col2 = Color.Yellow

                    myBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0),
                    New Point(0, Height), Col1, Col2)

                    e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)

                Case "F11"

                    Col1 = Color.Cyan
                    Col2 = Color.Blue

                    myBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0),
                    New Point(0, Height), Col1, Col2)

                    e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)

                Case "F12"

                    Col1 = Color.Yellow
                    Col2 = Color.Lime

                    myBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0),
                    New Point(0, Height), Col1, Col2)

                    e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)

            End Select

            ' Each branch creates at most one brush, so a single Dispose after the Select frees
            ' it.
            If myBrush IsNot Nothing Then myBrush.Dispose()

        End If

    End Sub

    Private Sub Frm_Log_Ita_Sit_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' The gradient end point comes from Height, so a resize must repaint the whole form to
        ' stretch it to the new size.
        Invalidate() 'Refresh style

    End Sub

End Class
