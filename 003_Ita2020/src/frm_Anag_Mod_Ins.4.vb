' Handles input on the insert/modify form: keystroke filters for two e-mail boxes, a Y/N flag box
' and several combos, where Enter moves focus along a fixed chain (txt_Ema_1_I, txt_Ema_2_I,
' cmb_Country_I, txt_Ita_Est_I, cmb_Zon, cmb_Itu, btn_Salv_02). The two e-mail boxes share the
' form fields X_Last_chr and X_Control_Ema: TextChanged writes them and KeyPress reads them, so
' each box's rules depend on whichever box was edited last. Province combos look up a name for a
' tooltip through X_Con_Dbg, and form position is read and written through X_Con_Ita. Each
' database access opens the shared connection only if it is closed, and closes it afterwards. The
' remaining routines set the window title, the warning text and the button images.
Imports System.Data.SqlServerCe

Partial Public Class frm_Anag_Mod_Ins
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every key is either passed through unchanged or replaced with Chr(0), which the code uses
    ''' throughout to discard a keystroke.
    ''' </summary>
    Private Sub txt_Ema_1_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Ema_1_I.KeyPress
        Dim wAsc As Short

        ' InStr returns a 1-based position or 0, so the flag is recomputed from the current text
        ' before every key, whatever TextChanged or LostFocus left in it.
        If InStr(txt_Ema_1_I.Text, "@") Then
            X_Control_Ema = True
        Else
            X_Control_Ema = False
        End If

        wAsc = Asc(e.KeyChar)

        ' Enter never reaches the box. With text present, it moves focus to the second e-mail box.
        If wAsc = 13 And txt_Ema_1_I.TextLength > 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            txt_Ema_2_I.Focus()
            Exit Sub
        End If

        If wAsc = 13 And txt_Ema_1_I.TextLength = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        'E-Mail richiede @ .  -  _
        If wAsc = 8 And txt_Ema_1_I.TextLength > 0 Then
            ' Backspace passes only when there is something to delete. On an empty box it falls
            ' through to the final rejection.
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 95 And txt_Ema_1_I.TextLength = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If

        ' Separators need at least one character already in the box, as in txt_Ema_2_I.
        If wAsc = 95 And txt_Ema_1_I.TextLength > 0 Then
            ' X_Last_chr holds the last character of the e-mail box that changed most recently, so
            ' a separator is dropped only when it would repeat itself. After "ab." a second "." is
            ' refused, but "-" is accepted, giving "ab.-".
            If X_Last_chr = Chr(wAsc) Then
                wAsc = 0
            End If
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 45 And txt_Ema_1_I.TextLength = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If

        If wAsc = 45 And txt_Ema_1_I.TextLength > 0 Then
            If X_Last_chr = Chr(wAsc) Then
                wAsc = 0
            End If
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 46 And txt_Ema_1_I.TextLength = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If

        If wAsc = 46 And txt_Ema_1_I.TextLength > 0 Then
            If X_Last_chr = Chr(wAsc) Then
                wAsc = 0
            End If
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        ' '@' is accepted once and never as the first character. A second '@' matches neither this
        ' test nor the next, so it reaches the rejection at the end.
        If wAsc = 64 And txt_Ema_1_I.TextLength > 0 And X_Control_Ema = False Then
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 64 And txt_Ema_1_I.TextLength = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If

        ' Beyond the separators and '@', only ASCII letters and digits pass. Spaces, accented
        ' letters and every other character become Chr(0).
        If wAsc > Asc("A") - 1 And wAsc < Asc("Z") + 1 Then
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc > Asc("a") - 1 And wAsc < Asc("z") + 1 Then
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc > Asc("0") - 1 And wAsc < Asc("9") + 1 Then
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        wAsc = 0
        e.KeyChar = Chr(wAsc)
    End Sub

    ''' <summary>
    ''' Clears the flag so the next box starts without an inherited '@'. KeyPress recomputes it
    ''' anyway.
    ''' </summary>
    Private Sub txt_Ema_1_I_LostFocus(sender As Object, e As EventArgs) Handles txt_Ema_1_I.LostFocus
        X_Control_Ema = False
    End Sub


    ''' <summary>
    ''' When the box is emptied, X_Last_chr keeps its older value. That stale value has no effect on
    ''' separators, which are refused on an empty box regardless.
    ''' </summary>
    Private Sub txt_Ema_1_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Ema_1_I.TextChanged
        Dim X As String
        X = txt_Ema_1_I.Text
        Dim wlun As Integer = txt_Ema_1_I.TextLength - 1
        If txt_Ema_1_I.TextLength > 0 Then
            ' Substring(TextLength - 1, 1) gives the final character. The length guard avoids a
            ' start index of -1 on empty text.
            X_Last_chr = X.Substring(wlun, 1)
        End If
        ' This only sets the flag when '@' was just typed. Clearing it is left to KeyPress and
        ' LostFocus.
        If X_Last_chr = "@" Then
            X_Control_Ema = True
        End If

    End Sub

    ''' <summary>
    ''' Same character rules as the first e-mail box, in a different order. Backspace is tested
    ''' first, and Enter with text moves focus to cmb_Country_I without altering KeyChar. Enter on
    ''' an empty box falls through to the final rejection.
    ''' </summary>
    Private Sub txt_Ema_2_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Ema_2_I.KeyPress
        Dim wAsc As Short
        If InStr(txt_Ema_2_I.Text, "@") Then
            X_Control_Ema = True
        Else
            X_Control_Ema = False
        End If


        wAsc = Asc(e.KeyChar)
        If wAsc = 8 And txt_Ema_2_I.TextLength > 0 Then
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If

        If wAsc = 13 And txt_Ema_2_I.TextLength > 0 Then
            cmb_Country_I.Focus()
            Exit Sub
        End If
        If wAsc = 64 And txt_Ema_2_I.TextLength > 0 And X_Control_Ema = False Then
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 64 And txt_Ema_2_I.TextLength = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If

        If wAsc = 46 And txt_Ema_2_I.TextLength > 0 Then
            ' The repeat check reads the same shared X_Last_chr, which this box's TextChanged
            ' keeps current while it is being edited.
            If X_Last_chr = Chr(wAsc) Then
                wAsc = 0
            End If
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 46 And txt_Ema_2_I.TextLength = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 45 And txt_Ema_2_I.TextLength > 0 Then
            If X_Last_chr = Chr(wAsc) Then
                wAsc = 0
            End If
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 45 And txt_Ema_2_I.TextLength = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 95 And txt_Ema_2_I.TextLength > 0 Then
            If X_Last_chr = Chr(wAsc) Then
                wAsc = 0
            End If
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 95 And txt_Ema_2_I.TextLength = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc > Asc("A") - 1 And wAsc < Asc("Z") + 1 Then
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc > Asc("a") - 1 And wAsc < Asc("z") + 1 Then
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc > Asc("0") - 1 And wAsc < Asc("9") + 1 Then
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        wAsc = 0
        e.KeyChar = Chr(wAsc)

    End Sub

    Private Sub txt_Ema_2_I_LostFocus(sender As Object, e As EventArgs) Handles txt_Ema_2_I.LostFocus
        X_Control_Ema = False
    End Sub


    ''' <summary>
    ''' Writes the same shared fields as the first box's handler.
    ''' </summary>
    Private Sub txt_Ema_2_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Ema_2_I.TextChanged
        Dim X As String
        X = txt_Ema_2_I.Text
        Dim wlun As Integer = txt_Ema_2_I.TextLength - 1
        If txt_Ema_2_I.TextLength > 0 Then
            X_Last_chr = X.Substring(wlun, 1)
        End If
        If X_Last_chr = "@" Then
            X_Control_Ema = True
        End If

    End Sub

    ''' <summary>
    ''' UCase runs first, so "y" and "n" are handled as "Y" and "N".
    ''' </summary>
    Private Sub txt_Ita_Est_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Ita_Est_I.KeyPress
        Dim wAsc As Short

        e.KeyChar = UCase(e.KeyChar)
        wAsc = Asc(e.KeyChar)

        ' 78 and 89 are the codes of 'N' and 'Y'. Clearing the text first keeps at most one
        ' letter, so typing "y" then "n" leaves "N". The clearing also raises TextChanged with
        ' empty text before the new letter arrives.
        If wAsc = 78 Or wAsc = 89 Then
            txt_Ita_Est_I.Text = ""
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        ' Enter on an empty box exits here, leaving KeyChar untouched.
        If wAsc = 13 And txt_Ita_Est_I.TextLength = 0 Then
            Exit Sub
        End If
        ' Enter with a value moves focus to cmb_Zon. Every other key, Backspace included, becomes
        ' Chr(0), so the letter can be replaced but not erased from the keyboard.
        If wAsc = 13 And txt_Ita_Est_I.TextLength > 0 Then
            cmb_Zon.Focus()
        End If
        wAsc = 0
        e.KeyChar = Chr(wAsc)

    End Sub

    Private Sub txt_Ita_Est_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Ita_Est_I.TextChanged
        ' Only exactly "Y" fills both province combos with "IE" and both labels with "ITE". Any
        ' other text blanks all four, including "N" and the empty text produced by clearing.
        ' Pressing "y" therefore fires twice: "" blanks, then "Y" fills.
        If txt_Ita_Est_I.Text = "Y" Then
            cmb_Pvre.Text = "IE"
            cmb_Pvrt.Text = "IE"
            lbl_Reg_Re_I.Text = "ITE"
            lbl_Reg_Rt_I.Text = "ITE"
        Else
            cmb_Pvre.Text = ""
            cmb_Pvrt.Text = ""
            lbl_Reg_Re_I.Text = ""
            lbl_Reg_Rt_I.Text = ""
        End If

        ' Runs after every change, passing the current text of these five controls.
        Assegna_Abilitazioni(txt_Pref_I.Text, txt_Club_I.Text, txt_Uni_I.Text, txt_Ita_Est_I.Text, lbl_Onor.Text)
    End Sub

    Private Sub cmb_Pvre_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Pvre.KeyPress
        Dim wAsc As Short
        e.KeyChar = UCase(e.KeyChar)
        wAsc = Asc(e.KeyChar)
        ' Trim turns the length into a string, and VB's loose comparison converts it back to a
        ' number, so this is a plain length test. Enter is dropped below two characters.
        If wAsc = 13 And Trim(Len(cmb_Pvre.Text)) < 2 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        ' At exactly two characters, the lookup runs and focus moves on. With no Exit Sub, flow
        ' continues with wAsc already 0, which the Else keeps. Enter on longer text also ends as
        ' Chr(0).
        If wAsc = 13 And Trim(Len(cmb_Pvre.Text)) = 2 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            X_Reg_Cer = cmb_Pvre.Text
            Legge_Region(1)
            cmb_Pvrt.Focus()
        End If

        ' Uppercase letters 65–90 pass only after the combo's text is emptied, so each letter
        ' replaces what was there. Digits, Backspace and everything else become Chr(0).
        If wAsc > 64 And wAsc < 91 Then
            cmb_Pvre.Text = ""
        Else
            wAsc = 0
        End If
        e.KeyChar = Chr(wAsc)


    End Sub

    ''' <summary>
    ''' An empty combo skips the query and leaves the tooltip as it was. X_Prov_Cer is assigned
    ''' before the query is built.
    ''' </summary>
    Private Sub cmb_Pvre_MouseHover(sender As Object, e As EventArgs) Handles cmb_Pvre.MouseHover
        X_Prov_Cer = cmb_Pvre.Text
        If X_Prov_Cer = "" Then
            Exit Sub
        End If

        Dim wrk_desc As String = "", rsT As SqlCeDataReader
        Crea_sSQL(0)
        X_Cmd = Crea_Cmd(sSQL(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Try
            rsT = X_Cmd.ExecuteReader
            Try
                ' With several rows the last PROV_NAM wins. With none, the tooltip is set to an
                ' empty string.
                While rsT.Read
                    wrk_desc = rsT("PROV_NAM").ToString
                End While
            Finally
                rsT.Close()
            End Try
        Finally
            ' The nested Finally blocks close the reader before the command and connection are
            ' released, even if reading throws, so X_Con_Dbg is left closed for the next caller.
            X_Cmd.Dispose()
            X_Con_Dbg.Close()
        End Try
        toolTip2.SetToolTip(cmb_Pvre, wrk_desc)

    End Sub

    ''' <summary>
    ''' Picking from the list does what Enter does with two characters, using lookup argument 1. It
    ''' also copies the choice into cmb_Pvrt, so both combos start equal.
    ''' </summary>
    Private Sub cmb_Pvre_I_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Pvre.SelectedIndexChanged
        X_Reg_Cer = cmb_Pvre.Text
        Legge_Region(1)
        cmb_Pvrt.Text = cmb_Pvre.Text
        cmb_Pvrt.Focus()
    End Sub

    ''' <summary>
    ''' Same filtering as cmb_Pvre, but it uses lookup argument 2, sends focus to txt_Cap_Re_I and
    ''' copies nothing back.
    ''' </summary>
    Private Sub cmb_Pvrt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Pvrt.KeyPress
        Dim wAsc As Short
        e.KeyChar = UCase(e.KeyChar)
        wAsc = Asc(e.KeyChar)
        If wAsc = 13 And Trim(Len(cmb_Pvrt.Text)) < 2 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 13 And Trim(Len(cmb_Pvrt.Text)) = 2 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            X_Reg_Cer = cmb_Pvrt.Text
            Legge_Region(2)
            txt_Cap_Re_I.Focus()
        End If
        If wAsc > 64 And wAsc < 91 Then
            cmb_Pvrt.Text = ""
        Else
            wAsc = 0
        End If
        e.KeyChar = Chr(wAsc)

    End Sub

    ''' <summary>
    ''' Same hover lookup as cmb_Pvre, shown through toolTip3.
    ''' </summary>
    Private Sub cmb_Pvrt_MouseHover(sender As Object, e As EventArgs) Handles cmb_Pvrt.MouseHover
        X_Prov_Cer = cmb_Pvrt.Text
        If X_Prov_Cer = "" Then
            Exit Sub
        End If

        Dim wrk_desc As String = "", rsT As SqlCeDataReader
        Crea_sSQL(0)
        X_Cmd = Crea_Cmd(sSQL(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Try
            rsT = X_Cmd.ExecuteReader
            Try
                While rsT.Read
                    wrk_desc = rsT("PROV_NAM").ToString
                End While
            Finally
                rsT.Close()
            End Try
        Finally
            X_Cmd.Dispose()
            X_Con_Dbg.Close()
        End Try
        toolTip3.SetToolTip(cmb_Pvrt, wrk_desc)
    End Sub

    Private Sub cmb_Pvrt_I_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Pvrt.SelectedIndexChanged
        X_Reg_Cer = cmb_Pvrt.Text
        Legge_Region(2)
        txt_Cap_Re_I.Focus()
    End Sub


    ''' <summary>
    ''' Only Enter is filtered here. Other keys pass through uppercased, so any text can be typed.
    ''' </summary>
    Private Sub cmb_Country_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Country_I.KeyPress
        Dim wAsc As Short
        e.KeyChar = UCase(e.KeyChar)
        wAsc = Asc(e.KeyChar)
        If wAsc = 13 And Trim(Len(cmb_Country_I.Text)) = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If

        If wAsc = 13 And Trim(Len(cmb_Country_I.Text)) > 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            txt_Ita_Est_I.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub cmb_Country_I_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Country_I.SelectedIndexChanged
        ' Blank text only clears lbl_Coun_Rtx_I. Otherwise X_Pref_C and lbl_Pw are set before
        ' Legge_Country(2) runs.
        If Trim(cmb_Country_I.Text) = "" Then
            lbl_Coun_Rtx_I.Text = ""
        Else
            X_Pref_C = cmb_Country_I.Text
            lbl_Pw.Text = cmb_Country_I.Text
            Legge_Country(2)
        End If
    End Sub


    ''' <summary>
    ''' Same Enter handling as cmb_Country_I, continuing the focus chain to cmb_Itu. Other keys pass
    ''' through uppercased.
    ''' </summary>
    Private Sub cmb_Zon_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Zon.KeyPress
        Dim wAsc As Short
        e.KeyChar = UCase(e.KeyChar)
        wAsc = Asc(e.KeyChar)
        If wAsc = 13 And Trim(Len(cmb_Zon.Text)) = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 13 And Trim(Len(cmb_Zon.Text)) > 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            cmb_Itu.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub cmb_Zon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Zon.SelectedIndexChanged

    End Sub

    Private Sub cmb_Itu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Itu.KeyPress
        Dim wAsc As Short
        e.KeyChar = UCase(e.KeyChar)
        wAsc = Asc(e.KeyChar)
        If wAsc = 13 And Trim(Len(cmb_Zon.Text)) = 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            Exit Sub
        End If
        If wAsc = 13 And Trim(Len(cmb_Zon.Text)) > 0 Then
            wAsc = 0
            e.KeyChar = Chr(wAsc)
            btn_Salv_02.Focus()
            Exit Sub
        End If


    End Sub

    Private Sub cmb_Itu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Itu.SelectedIndexChanged

    End Sub

    Private Sub Assegna_Stringhe()
        ' Chr(13) splits the warning into three lines.
        lbl_Avvi_I.Text = "ATTENZIONE" & Chr(13) &
            "Gli inserimenti o le modifiche devono essere comunicate al Contest Manager" & Chr(13) &
            "In MANCANZA potrebbero non essere considerate nella classifica."
        ' X_Modif chooses between the modify and insert titles for both the window caption and the
        ' header label.
        If X_Modif Then
            Me.Text = "Anagrafica - Modifiche"
            lbl_Ins_Mod.Text = "Anagrafica - Modifiche"
        Else
            Me.Text = "Anagrafica - Inserimento"
            lbl_Ins_Mod.Text = "Anagrafica - Inserimento"

        End If
    End Sub

    Private Sub Assegna_Img()
        btn_Find_M.Image = My.Resources.Resources.Find_01
        btn_Abil.Image = My.Resources.Resources.Agg_02
        btn_Delet.Image = My.Resources.Resources.delete_04
        btn_Salv_02.Image = My.Resources.Resources.Save_01
        btn_Clear_I.Image = My.Resources.Resources.del_01
        btn_Usit_02.Image = My.Resources.Resources.Exit_07
    End Sub

    ''' <summary>
    ''' Reads POS_X and POS_Y from statement 10. With several rows the last pair wins. With none,
    ''' the shared position fields keep their earlier values, and the form moves there anyway.
    ''' </summary>
    Private Sub Legge_Pos()
        Crea_sSQL(10)
        X_Cmd = Crea_Cmd(sSQL(10), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        Dim rsT As SqlCeDataReader
        Try
            rsT = X_Cmd.ExecuteReader
            Try
                While rsT.Read
                    X_Form_Pos_X = rsT("POS_X").ToString
                    X_Form_Pos_Y = rsT("POS_Y").ToString
                End While
            Finally
                rsT.Close()
            End Try
        Finally
            X_Con_Ita.Close()
        End Try
        ' The text values are converted implicitly to the numbers Point needs. This runs after the
        ' connection has been closed.
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)
    End Sub
    ''' <summary>
    ''' Builds statement 11 and runs it as a non-query on X_Con_Ita, opening the connection only if
    ''' it is closed and closing it afterwards.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_sSQL(11)
        X_Cmd = Crea_Cmd(sSQL(11), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()
    End Sub

End Class
