' Runs a log-entry window whose load handler sets control visibility from flags, runs a chain of
' setup routines and refreshes Frm_Log_Ita_Sit. The keyboard handler sends function keys and Ctrl,
' Shift or Alt combinations to the form's button and menu handlers, to frm_Main and frm_Volume, or
' to preset values in the entry fields. FormClosing lets a user close go through only when X_Esci
' is True. FormClosed then saves position, rewrites the log header and body, and disposes
' X_Con_Ita, X_Con_Dbg and the form.
Partial Public Class frm_Log_Ita
    Inherits System.Windows.Forms.Form

    Private Sub frm_Log_Ita_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' The header is read back before it is rewritten with argument 1 and followed by the body,
        ' and X_Con_Ita and X_Con_Dbg are disposed only after all these calls.
        Salva_Pos()
        Legge_Intest_Log()
        Scrive_Intest_Log(1)
        Scrive_Corpo_Log()
        X_Con_Ita.Dispose()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub


    Private Sub frm_Log_Ita_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The window closes only when X_Esci is True; any other close request by the user is
        ' cancelled and the form stays open.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If

    End Sub

    Private Sub frm_Log_Ita_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyCode excludes modifiers and the first matching Case wins. A Boolean And a Keys value
        ' gives the key when the flag is True (-1) and Keys.None (0) when False. Ctrl+F1 gives -1
        ' And F1 = F1 and matches here, while plain F1 gives 0 and falls through to the next Case.
        Select Case e.KeyCode
            Case e.Control And Keys.F1
                Call Apre_CHM("Introduzione.htm", Me)
            Case Keys.F1
                Call Apre_CHM("InserimentoQso.htm", Me)
            Case Keys.F2
                Call btn_Uscit_Click(sender, e)
            Case Keys.F3
                Call btn_Inserim_Click(sender, e)
            Case Keys.F4
                Call btn_Agg_Click(sender, e)
            Case Keys.F5
                If X_Dupe Then
                    lbl_Avvi.Text = ""
                    lbl_Avvi.BackColor = Color.White
                    lbl_Avvi.ForeColor = Color.Blue
                    lbl_Avvi.Visible = False
                    txt_Prog_R.Enabled = True
                    txt_Prog_R.Focus()
                End If
            Case Keys.F6
                If X_Log_Cart_Use Then
                    ' Str puts a leading space before positive numbers, hence Trim. With X_Lang_V
                    ' = 0 the keys are String65 and String66, so X_Lang_V shifts which resource
                    ' pair is shown.
                    lbl_Avvi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(65 + X_Lang_V))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(66 + X_Lang_V)))
                    lbl_Avvi.Visible = True

                    ' Fills the entry with fixed values and then enables and focuses Save, so F9
                    ' will save it.
                    X_Line_Empty = True
                    X_Rice_New = "1AT0"
                    txt_Prefix.Text = "1"
                    txt_Unit.Text = "0"
                    lbl_Oper_L.Text = "Delete"
                    txt_Prog_R.Text = "0"

                    btn_Sav.Enabled = True
                    btn_Sav.Focus()

                End If

            Case Keys.F7
            Case Keys.F8
                X_Uscit = True
                frm_Main.Sit_Si_Mst_Click(sender, e)
                frm_Main.tim_Situa.Enabled = True

                Call btn_Uscit_Click(sender, e)

            Case Keys.F9
                ' F9 calls Save while btn_Sav is enabled and Find otherwise.
                If btn_Sav.Enabled = True Then
                    Call btn_Sav_Click(sender, e)
                Else
                    Call btn_Find_Click(sender, e)
                End If

            Case Keys.F10

                ' The braces make SendKeys send a literal percent sign rather than the Alt
                ' modifier.
                SendKeys.Send("{%}")
                If X_Multilog Then Call tsm_Log1_Click(sender, e)


            Case Keys.F11
                If X_Multilog Then Call tsm_Log2_Click(sender, e)
            Case Keys.F12
                If X_Multilog Then Call tsm_log3_Click(sender, e)
            Case Keys.Escape
                Call btn_Clear_Click(sender, e)

            Case Keys.Space
                If txt_Prefix.TextLength > 0 Then
                    txt_Club.Text = "AT"
                    txt_Unit.Focus()
                End If

            ' Both Ctrl and Shift must be held; if either is False the case value is 0 and cannot
            ' match O.
            Case e.Control And e.Shift And Keys.O
                lbl_Oper_L.Text = "Multi"
                txt_Prog_R.Focus()

            ' Ctrl+Shift+M stops at this empty Case before the Ctrl+M Case below is reached, so it
            ' changes nothing.
            Case e.Control And e.Shift And Keys.M
            Case e.Control And e.Shift And Keys.Up
                frm_Volume.btn_Aumen_Click(sender, e)
                txt_Unit.Focus()

            Case e.Control And e.Shift And Keys.Down
                frm_Volume.btn_Meno_Click(sender, e)
                txt_Unit.Focus()

            Case e.Alt And e.Shift And Keys.D
                Call btn_Del_Click(sender, e)

            Case e.Control And Keys.I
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
            ' This Case comes before Ctrl+S because Ctrl+Shift+S would also match that one. Here
            ' focus goes to txt_Unit rather than txt_Club.
            Case e.Control And e.Shift And Keys.S
                txt_Prefix.Text = "165"
                txt_Unit.Focus()
            Case e.Control And Keys.S
                txt_Prefix.Text = "165"
                txt_Club.Focus()

        End Select

    End Sub
    Private Sub frm_Log_Ita_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If X_Log_Cart_Use Then
            btn_Cambia_Data.Visible = True
        Else
            btn_Cambia_Data.Visible = False
        End If
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))

        Call Legge_Aggior()
        Call Legge_Pos()
        Call Internet_Test()
        Call Assegna_Internet()
        ' When X_Abbin is False, both labels keep the visibility they already had.
        If X_Abbin Then
            If X_Multilog Then
                lbl_K_Log.Text = X_Log_abb_Key
                lbl_K_Log.Visible = True
                lbl_mlog.Visible = True
            Else
                lbl_K_Log.Visible = False
                lbl_mlog.Visible = False

            End If
        End If
        Call Assegna_Stringhe()
        Call Assegna_Img()
        Call Carica_Cmb()
        Call Show_Data()
        Call Conta_P20()

        Frm_Log_Ita_Sit.Carica_Punti()
        Frm_Log_Ita_Sit.Calcolo_Score()

        ' Typing starts in txt_Unit, the field that Space and the volume keys also return focus
        ' to.
        Me.ActiveControl = txt_Unit


    End Sub


End Class
