' Event handlers for the log-creation window. The window restores and tracks its screen position,
' paints a gradient background, and maps function keys to its buttons. Its main job is to check
' call-sign fields before searching the directory. btn_Find_Click runs its checks in a fixed
' order: empty fields, prefix, unit, directory lookup, eligibility, then an existing log. Each
' failure writes a message to lbl_Avvi and returns early, reading the shared X_Error and X_Err_Num
' after each called routine. A successful search locks the main call fields and enables the Multi
' option. btn_Find_M1_Click then searches the first Multi operator and, when that succeeds, opens
' the second Multi slot.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Image
Imports Ita_String.Cls_String
Imports Ita_String.Class_Grafica
Partial Public Class frm_Crea_Log
    Inherits System.Windows.Forms.Form

#Region "Controlli Generali"
    ''' <summary>
    ''' The position is saved before both connections are closed and the form is disposed.
    ''' </summary>
    Private Sub frm_Crea_Log_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()

        X_Con_Ita.Close()
        X_Con_Dbg.Close()
        Me.Dispose()
    End Sub

    Private Sub frm_Crea_Log_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close started by the user is blocked until X_Esci is set; closes for any other
        ' reason go through.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    Private Sub frm_Crea_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim x As System.Windows.Forms.Keys = e.KeyCode
        ' Cases are tested top to bottom against the key code, and the first match ends the
        ' Select. The F1, F7, F8 and F10 to F12 cases and the Exit Select combinations are matched
        ' but do nothing.
        Select Case x
            Case e.Control And Keys.F1
                Exit Select
            Case Keys.F1
                Exit Select
            Case Keys.F2
                btn_Esci_Click(sender, e)
            Case Keys.F3
                btn_Ins_An_Click(sender, e)
            Case Keys.F4
                btn_Agg_Au_Click(sender, e)
            Case Keys.F5
                ' F5 and F6 invert the Multi and Cart check boxes, so their own CheckedChanged
                ' handlers, if any, still run.
                If chb_Multi.Checked = True Then
                    chb_Multi.Checked = False
                Else
                    chb_Multi.Checked = True
                End If

            Case Keys.F6
                If chb_Cart.Checked = True Then
                    chb_Cart.Checked = False
                Else
                    chb_Cart.Checked = True
                End If
            Case Keys.F7
                Exit Select
            Case Keys.F8
                Exit Select
            Case Keys.F9

                ' F9 prefers creating the log. When Crea is disabled, each enabled search button
                ' is pressed in turn, so more than one search can run on a single key press.
                If btn_Crea.Enabled = True Then
                    btn_Crea_Click(sender, e)
                Else
                    If btn_Find.Enabled = True Then
                        btn_Find_Click(sender, e)
                    End If
                    If btn_Find_M1.Enabled = True Then
                        btn_Find_M1_Click(sender, e)
                    End If
                    If btn_Find_M2.Enabled = True Then
                        btn_Find_M2_Click(sender, e)
                    End If
                End If

            Case Keys.F10
                Exit Select
            Case Keys.F11
                Exit Select
            Case Keys.F12
                Exit Select
            Case Keys.Escape

                btn_Clear_Click(sender, e)
            Case e.Alt And e.Shift And Keys.D
                Exit Select
            Case e.Control And e.Shift And Keys.M
                Exit Select
            Case e.Control And e.Shift And Keys.Up
                ' Ctrl+Shift+Up and Ctrl+Shift+Down call the volume form's own increase and
                ' decrease handlers.
                frm_Volume.btn_Aumen_Click(sender, e)
            Case e.Control And e.Shift And Keys.Down
                frm_Volume.btn_Meno_Click(sender, e)
        End Select
    End Sub

    Private Sub frm_Crea_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        X_Mod_Rec = False
        ' The order matters: the saved position is restored and logs are counted before the year
        ' label is filled. The working year falls back to the current year only when it is still
        ' 0.
        Legge_Pos()
        Conta_Log()
        Assegna_Img()
        lbl_Year.Text = X_Anno
        If X_Anno_Use = 0 Then X_Anno_Use = X_Anno
        X_Log_Tipo = "S"
        X_Log_Cart = "N"

        ' The log type, cart flag and X_Lb(1) are all set before Nome_Log runs, so it works with
        ' these defaults.
        X_Lb(1) = "AT"
        Nome_Log()

        lbl_Desc.Text = "Seleziona il Prefix ed il numero d'Unità - Clicca sul Pulsante con il Binocolo per la Ricerca" + Chr(13) +
           "Se Partecipi come Multi seleziona l' apposita casella e compila i campi successivi."


        txt_Uni.Focus()

    End Sub

    Private Sub frm_Crea_Log_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' The same coordinates are copied into three pairs of shared variables, keeping each copy
        ' in step with every move.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y

        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y

        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    Private Sub frm_Crea_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color = True Then

            Dim d1 As System.Drawing.Color = Color.Lime
            Dim d2 As System.Drawing.Color = Color.Yellow
            ' The gradient runs vertically, from lime at the top edge to yellow at the form's
            ' current height. The brush is disposed after each fill.
            Dim b As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), d1, d2)

            e.Graphics.FillRectangle(b, 0, 0, Me.Width, Me.Height)
            b.Dispose()

        End If

    End Sub

    Private Sub frm_Crea_Log_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Without this invalidation, a resize would leave the gradient stretched to the old
        ' height.
        Me.Invalidate()
    End Sub

#End Region

#Region "Controlli Pulsanti"



#End Region

#Region "Controlli Find"
    Private Sub btn_Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find.Click

        Dim dg1 As Integer
        Dim dgs As String
        Dim dgx As Integer


        lbl_Avvi.BackColor = Color.White
        lbl_Avvi.ForeColor = Color.Blue
        lbl_Avvi.Text = "Avvisi"

        ' X_Pref_Del is a one-shot flag. It is reset to "N" here and this search is aborted, so
        ' the next click proceeds normally.
        If X_Pref_Del = "Y" Then
            X_Pref_Del = "N"
            lbl_Avvi.Text = "Prefix Eliminato Annullato - Impossibile Proseguire"
            Txt_Pref.Focus()
            Exit Sub
        End If

        btn_Ins_An.Visible = False


        lbl_Avvi.ForeColor = Color.Blue
        'Controllo dati inseriti prima della ricerca
        If Txt_Pref.TextLength = 0 And Txt_Club.TextLength = 0 And txt_Uni.TextLength = 0 Then
            Txt_Pref.Focus()
            Exit Sub
        End If


        If Txt_Pref.TextLength = 0 Then
            lbl_Avvi.Text = "Prefix Mancante o Errato"
            Txt_Pref.Focus()
            Exit Sub
        End If
        If Txt_Club.TextLength = 0 Then
            lbl_Avvi.Text = "Club Mancante o Errato"
            Txt_Club.Focus()
            Exit Sub
        End If
        If txt_Uni.TextLength = 0 Then
            lbl_Avvi.Text = "Unità Mancante od Errata"
            txt_Uni.Focus()
            Exit Sub
        End If
        Controllo_Prefix()
        If X_Error = True Then
            ' Controllo_Prefix reports errors through X_Err_Num. Codes 1 and 2 mean a prefix that
            ' is too long, and any other code means the stroke part equals the prefix.
            If X_Err_Num = 1 Or X_Err_Num = 2 Then
                lbl_Avvi.Text = "Prefix  troppo Grande"
            Else
                lbl_Avvi.Text = "Prefix Stroke e Prefik  non possono essere Uguali"
            End If
            Txt_Pref.Focus()
            Exit Sub
        End If

        Controllo_Unit()

        If X_Error = True Then
            ' Only codes 1 and 2 from Controllo_Unit stop the search here.
            If X_Err_Num = 1 Then
                lbl_Avvi.Text = "Numero unità AT Troppo Grande"
                txt_Uni.Focus()
                Exit Sub
            End If
            If X_Err_Num = 2 Then
                lbl_Avvi.Text = "Numero Unità Non AT troppo Grande"
                txt_Uni.Focus()
                Exit Sub
            End If
        End If


        dg1 = 0

        If X_Stroke = True Then
            ' InStr returns the 1-based position of "/", which as a 0-based Substring start skips
            ' the slash itself. For "AB/CD" the position is 3 and the length is 5, so dgx is 2 and
            ' Substring(3, 2) gives "CD". If there is no slash, dg1 is 0 and the whole text is
            ' kept.
            dg1 = InStr(1, Txt_Pref.Text, "/", CompareMethod.Text)
            dgs = Txt_Pref.Text
            dgx = Txt_Pref.TextLength - dg1
            X_Rice_S = dgs.Substring(dg1, dgx) + Trim(Txt_Club.Text) + Trim(txt_Uni.Text)
            X_Pref_R = dgs.Substring(dg1, dgx)
        Else
            X_Rice_S = Trim(Txt_Pref.Text) + Trim(Txt_Club.Text) + Trim(txt_Uni.Text)
        End If
        ' The search key is copied into X_Rice and X_Ricerca_Call before Legge_Dir is called.
        X_Rice = X_Rice_S
        X_Ricerca_Call = X_Rice

        Legge_Dir()

        If X_No_Dir = True Then
            lbl_Avvi.ForeColor = Color.Red
            lbl_Avvi.Text = "Nominativo Non Trovato - Per proseguire puoi fare l'aggiornamento od inserire i dati in Anagrafica."
            btn_Ins_An.Visible = True
            btn_Modif.Visible = False
            btn_Agg_Au.Visible = True
            btn_Crea.Visible = False
            ' X_No_Dir_Num = 1 records that the missing call came from the main fields. The Multi
            ' search sets 2 instead.
            X_No_Dir_Num = 1
            Exit Sub

        End If

        Control_Abil()
        If X_Error = True Then
            ' Both eligibility codes give the same message. X_Err_Num is reset to 0 so a later
            ' check starts clean.
            Select Case X_Err_Num
                Case 1
                    X_Err_Num = 0
                    lbl_Avvi.BackColor = Color.Yellow
                    lbl_Avvi.ForeColor = Color.Red
                    lbl_Avvi.Text = "Questo Call Non è abilitato a partecipare al  Contest - Per Chiarimenti si prega di contattare la Segreteria del Gruppo"
                    txt_Uni.Focus()
                    Exit Sub
                Case 2
                    X_Err_Num = 0
                    lbl_Avvi.BackColor = Color.Yellow
                    lbl_Avvi.ForeColor = Color.Red
                    lbl_Avvi.Text = "Questo Call Non è abilitato a partecipare al  Contest - Per Chiarimenti si prega di contattare la Segreteria del Gruppo"
                    txt_Uni.Focus()
                    Exit Sub
            End Select
        End If
        ' Control_Log is reached only after the call is found and eligible. An existing log blocks
        ' the search but leaves the fields editable.
        Control_Log()
        If X_Error = True Then
            lbl_Avvi.BackColor = Color.Yellow
            lbl_Avvi.ForeColor = Color.Red
            lbl_Avvi.Text = "Log già Presente - Cambiare parametri od Annullare/ eliminare il log  precedente e ritentare"
            Exit Sub

        End If

        ' After a successful search the main call fields are locked, and only then can Multi be
        ' enabled.
        chb_Multi.Enabled = True
        btn_Find.Enabled = False
        Txt_Pref.Enabled = False
        Txt_Club.Enabled = False
        txt_Uni.Enabled = False
        Assegna_Dati_New_Log()
        Nome_Log()
        ' Shown again: a failed search hid them, and Insert repeats the search once the record is in.
        btn_Modif.Visible = True
        btn_Crea.Visible = True
        btn_Modif.Enabled = True
        btn_Crea.Enabled = True


    End Sub
    Private Sub btn_Find_M1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find_M1.Click
        btn_Ins_An.Visible = False


        lbl_Avvi.ForeColor = Color.Blue
        lbl_Avvi.Text = "Avvisi"

        ' Unlike the main search, the club field is not required here. It is trimmed into the key
        ' even when it is empty.
        If txt_Pref_M1.TextLength = 0 And Txt_Club_M1.Text = "" And txt_Uni_M1.TextLength = 0 Then
            txt_Pref_M1.Focus()
            Exit Sub
        End If


        If txt_Pref_M1.TextLength = 0 Then
            lbl_Avvi.Text = "Prefix Mancante o Errato"
            txt_Pref_M1.Focus()
            Exit Sub
        End If
        If txt_Uni_M1.TextLength = 0 Then
            lbl_Avvi.Text = "Unità Mancante od Errata"
            txt_Uni_M1.Focus()
            Exit Sub
        End If

        ' The key is built before Controllo_Multi(1) runs, and any error it raises stops the
        ' search with no message set here.
        X_Rice_M1 = Trim(txt_Pref_M1.Text) + Trim(Txt_Club_M1.Text) + Trim(txt_Uni_M1.Text)

        Controllo_Multi(1)
        If X_Error = True Then
            txt_Uni_M1.Focus()
            Exit Sub
        End If
        Legge_Dir()

        If X_No_Dir = True Then
            lbl_Avvi.ForeColor = Color.Red
            lbl_Avvi.Text = "Nominativo Non Trovato - Per proseguire puoi fare l'aggiornamento od inserire i dati in Anagrafica."
            btn_Ins_An.Visible = True
            btn_Agg_Au.Visible = True
            btn_Crea.Visible = False
            X_No_Dir_Num = 2
            Exit Sub

        End If

        ' Directory fields 12 and 13 decide eligibility. A "Y" in 12 or an "N" in 13 rejects the
        ' operator.
        If X_Dat_D(12) = "Y" Then
            lbl_Avvi.BackColor = Color.Yellow
            lbl_Avvi.ForeColor = Color.Red
            lbl_Avvi.Text = "Questo Call Non è abilitato a partecipare al  Contest - Per Chiarimenti si prega di contattare la Segreteria del Gruppo"
            txt_Pref_M1.Focus()
            Exit Sub
        End If
        If X_Dat_D(13) = "N" Then
            lbl_Avvi.BackColor = Color.Yellow
            lbl_Avvi.ForeColor = Color.Red
            lbl_Avvi.Text = "Questo Call Non è abilitato a partecipare al  Contest - Per Chiarimenti si prega di contattare la Segreteria del Gruppo"
            txt_Pref_M1.Focus()
            Exit Sub
        End If

        ' A successful first-operator search fills Multi slot 1. It then unlocks the second slot's
        ' fields and search button and moves focus to its prefix.
        Assegna_Dati_Multi(1)
        btn_Crea.Visible = True
        btn_Crea.Enabled = True
        btn_Mod_2o.Enabled = True
        txt_Pref_M2.ReadOnly = False
        txt_Uni_M2.ReadOnly = False
        btn_Find_M2.Enabled = True
        txt_Pref_M2.Focus()


    End Sub
#End Region

#Region "Codice Finestra"


#End Region

End Class
