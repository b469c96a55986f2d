' Event handlers for a data-entry form that works in a modify mode (X_Modif) or an insert mode
' (X_Insert). On load it runs setup routines and, when X_Reg_Ins is set, locks the three key text
' boxes and runs the search at once. Function keys map to the buttons' actions, and the paint
' handler draws a background gradient chosen by the mode. The user can close the form only after
' btn_Usit_02_Click sets X_Esci; FormClosed then calls Salva_Pos and disposes both connections.
Imports System.Drawing.Imaging

Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Text
Imports System.Windows

Partial Public Class frm_Anag_Mod_Ins
    Inherits System.Windows.Forms.Form

    Private Sub frm_Anag_Mod_Ins_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Salva_Pos is called before the connections and the form are disposed.
        Call Salva_Pos()

        X_Con_Dbg.Dispose()
        X_Con_Ita.Dispose()

        Me.Dispose()

    End Sub

    Private Sub frm_Anag_Mod_Ins_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' A user-initiated close (title bar, Alt+F4) is cancelled unless X_Esci is True; closes
        ' for any other CloseReason always go through.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then e.Cancel = True

    End Sub

    Private Sub frm_Anag_Mod_Ins_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case e.Control And Keys.F1
            ' Keys with an empty Case are matched and do nothing.
            Case Keys.F1
            Case Keys.F2
                Call btn_Usit_02_Click(sender, e)
            Case Keys.F3

            Case Keys.F4
                ' F4 works only in modify mode: it sets lbl_As to "Y" and the other four flag
                ' labels to "N", then enables saving.
                If X_Modif = True Then
                    lbl_Naz.Text = "N"
                    lbl_Ita.Text = "N"
                    lbl_Wd.Text = "N"
                    lbl_Awc.Text = "N"
                    lbl_As.Text = "Y"
                    btn_Salv_02.Enabled = True
                End If
            Case Keys.F5
                ' F5 works only when X_Riprist is True. It writes "Y" and "N" into slots 21 and 22
                ' of X_Old_S and swaps lbl_As and lbl_Wd. It then passes the three key fields and
                ' slots 10 and 16 to Assegna_Abilitazioni before it enables and focuses the save
                ' button.
                If X_Riprist = True Then
                    X_Old_S(21) = "Y"
                    X_Old_S(22) = "N"
                    lbl_As.Text = "N"
                    lbl_Wd.Text = "Y"
                    Call Assegna_Abilitazioni(txt_Pref_I.Text, txt_Club_I.Text, txt_Uni_I.Text, X_Old_S(10), X_Old_S(16))

                    btn_Salv_02.Enabled = True
                    btn_Salv_02.Focus()
                End If
            Case Keys.F6

            Case Keys.F7

            Case Keys.F8

            Case Keys.F9
                Call btn_Salv_02_Click(sender, e)
            Case Keys.F10

            Case Keys.F11

            Case Keys.F12

            Case Keys.Escape

                ' Escape clears the form only while the clear button is enabled, so the key fields
                ' locked in Load stay filled.
                If btn_Clear_I.Enabled = True Then Call btn_Clear_I_Click(sender, e)

            Case e.Alt And e.Shift And Keys.D

                Call btn_Delet_Click(sender, e)

            Case e.Control And Keys.A

        End Select



    End Sub

    Private Sub frm_Anag_Mod_Ins_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Assegna_Stringhe()
        Call Assegna_Img()

        Call Legge_Pos()

        ' Carica_Cmb runs before either btn_Find_M_Click call below.
        Call Carica_Cmb()



        If X_Modif = True Then

            lbl_Op.Visible = True

            ' In modify mode with X_Reg_Ins, the key fields are locked and searched at once, and
            ' delete is disabled. Exit Sub skips the insert block.
            If X_Reg_Ins = True Then

                btn_Clear_I.Enabled = False
                txt_Pref_I.Enabled = False
                txt_Club_I.Enabled = False
                txt_Uni_I.Enabled = False

                Call btn_Find_M_Click(sender, e)

                btn_Find_M.Enabled = False

                btn_Delet.Enabled = False

                txt_Oper_I.Focus()

                Exit Sub
            End If

        End If

        ' Insert mode always disables delete. With X_Reg_Ins, it locks the key fields and searches
        ' the same way as modify mode.
        If X_Insert = True Then

            btn_Delet.Enabled = False

            If X_Reg_Ins = True Then

                btn_Clear_I.Enabled = False
                txt_Pref_I.Enabled = False
                txt_Club_I.Enabled = False
                txt_Uni_I.Enabled = False

                Call btn_Find_M_Click(sender, e)

                btn_Find_M.Enabled = False

                txt_Oper_I.Focus()

            End If

        End If

    End Sub

    Private Sub frm_Anag_Mod_Ins_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

        ' The same location is copied into three pairs of shared X/Y variables.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y

        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y

    End Sub

    Private Sub frm_Anag_Mod_Ins_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim CO, Co_2, CO_3, CO_4 As Color
        Dim lgbr, l_gbr As Drawing2D.LinearGradientBrush
        Dim P, p_2 As Point

        ' With X_Color False, the handler draws no gradient and the default background remains.
        If X_Color = False Then
            Exit Sub
        End If

        ' Modify mode fills the form with a top-to-bottom gradient from yellow to red. Insert
        ' mode, below, fills it from cyan to dark blue. If both flags are True, the insert fill is
        ' drawn last and covers the first.
        Select Case X_Modif

            Case True
                CO = Color.Yellow
                Co_2 = Color.Red
                P = New Point(0, 0)
                p_2 = New Point(0, Me.Height)
                lgbr = New Drawing2D.LinearGradientBrush(P, p_2, CO, Co_2)
                e.Graphics.FillRectangle(lgbr, 0, 0, (Me.Width), (Me.Height))
                lgbr.Dispose()
        End Select

        Select Case X_Insert

            Case True
                CO_3 = Color.Cyan
                CO_4 = Color.DarkBlue
                p_2 = (New Point(0, 0))
                P = (New Point(0, Me.Height))
                l_gbr = (New Drawing2D.LinearGradientBrush(p_2, P, CO_3, CO_4))
                e.Graphics.FillRectangle(l_gbr, 0, 0, Me.Width, Me.Height)
                l_gbr.Dispose()

        End Select

    End Sub

    Private Sub frm_Anag_Mod_Ins_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' Invalidate forces Paint to rebuild the gradient for the new height.
        Me.Invalidate()

    End Sub

    Private Sub btn_oper_I_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_oper_I.Click


        ' Nothing happens until all three key fields are filled.
        If txt_Pref_I.Text = "" Or txt_Club_I.Text = "" Or txt_Uni_I.Text = "" Then
            Exit Sub
        End If

        ' If the text has fewer than two characters, it is replaced by a localized resource string
        ' and the gender field is set to "M". For example, with X_Lang_V = 0 the key is
        ' "String384".
        If txt_Oper_I.TextLength < 2 Then

            txt_Oper_I.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(384 + X_Lang_V)))
            txt_Gen_I.Text = "M"
            cmb_Pvre.Focus()

        End If

    End Sub

    Private Sub btn_Usit_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Usit_02.Click

        ' X_Esci must be set before Close, or FormClosing cancels the close.
        X_Esci = True

        Me.Close()

    End Sub

    Private Sub btn_Clear_I_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear_I.Click

        lbl_Call_M2.Text = ""
        txt_Pref_I.Text = ""
        txt_Club_I.Text = ""
        txt_Uni_I.Text = ""

        txt_Pref_I.Enabled = True
        txt_Club_I.Enabled = True
        txt_Uni_I.Enabled = True


        txt_Oper_I.Text = ""
        txt_Gen_I.Text = ""
        cmb_Pvre.Text = ""
        cmb_Pvrt.Text = ""

        lbl_Reg_Re_I.Text = ""
        lbl_Reg_Rt_I.Text = ""
        lbl_Coun_Res_I.Text = ""
        lbl_Coun_Rtx_I.Text = ""
        lbl_Id.Text = ""
        lbl_Onor.Text = ""
        lbl_Ita.Text = ""

        txt_Cap_Re_I.Text = ""
        txt_Cap_Rt_I.Text = ""
        txt_Ema_1_I.Text = ""
        txt_Ema_2_I.Text = ""

        txt_Ita_Est_I.Text = "N"

        lbl_Pn.Text = ""
        lbl_Pi.Text = ""
        lbl_Pw.Text = ""
        lbl_Pa.Text = ""

        lbl_Naz.Text = ""
        lbl_Ita.Text = ""
        lbl_Wd.Text = ""
        lbl_Awc.Text = ""
        lbl_As.Text = ""

        cmb_Anni.Text = ""
        lbl_At_I.Text = ""

        lbl_Sig_Con.Text = ""
        lbl_Desc_Con.Text = ""

        cmb_Zon.Text = ""
        cmb_Itu.Text = ""
        cmb_Country_I.Text = ""

        cmb_Zon.Items.Clear()
        cmb_Itu.Items.Clear()

        ' lbl_Anz is reset to "0", not emptied.
        lbl_Anz.Text = "0"

        If X_Insert = True Then
            btn_Delet.Enabled = False
        Else
            btn_Delet.Enabled = True
        End If

        X_Riprist = False
        X_Delet = False

        ' lbl_Call_M2 was emptied at the top of this method, so this test always passes and delete
        ' ends disabled after every clear, even in modify mode.
        If lbl_Call_M2.Text = "" Then
            btn_Delet.Enabled = False
        End If

        btn_Find_M.Enabled = True

        btn_Abil.Visible = False

        lbl_Avvi_I.BackColor = Color.White


        ' The status label is reset to the resource "String" & (69 + X_Lang_V) on a white
        ' background.
        lbl_Avvi_I.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(69 + X_Lang_V)))
        txt_Pref_I.Focus()

    End Sub

End Class
