' Filters keystrokes for the entry boxes of a log form and handles its menu items. A station is
' typed into three boxes in turn: txt_Prefix takes digits and a single slash, txt_Club takes
' letters and spaces, and txt_Unit takes digits. Typing the first character of the next kind moves
' that character into the next box and shifts focus there, and Enter in txt_Unit runs
' btn_Find_Click. txt_Prefix_TextChanged keeps the shared fields X_Stroke, X_Rice_St and
' X_Rice_New in step with the boxes. The log menu items load a log through
' frm_Gest_Log.btn_Sel_Click, then refresh this form and recompute the scores on Frm_Log_Ita_Sit
' in a fixed order.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Data.Common
Imports System.Data.SqlClient
Imports ITA_String
Imports Flag_World
Partial Public Class frm_Log_Ita
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every key is replaced by a null character, so nothing can be typed into cmb_Time and it
    ''' changes only through its list.
    ''' </summary>
    Private Sub cmb_Time_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Time.KeyPress

        e.KeyChar = UCase(e.KeyChar)
        Dim X_Key_Asc As Int16
        X_Key_Asc = Asc(e.KeyChar)
        X_Key_Asc = 0
        e.KeyChar = Chr(X_Key_Asc)

    End Sub

    Private Sub cmb_Time_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Time.SelectedIndexChanged

    End Sub

    Private Sub txt_Prefix_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Prefix.KeyPress

        e.KeyChar = UCase(e.KeyChar)
        Dim X_Key_Asc As Int16
        X_Key_Asc = Asc(e.KeyChar)
        Dim X_Pre As String

        ' Some keys are blanked to a null character rather than typed: a leading zero, Enter or
        ' Backspace on an empty box, and anything other than digits, slash, backslash or letters.
        If e.KeyChar = "0" And txt_Prefix.TextLength = 0 Then
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc = 13 And txt_Prefix.TextLength > 0 Then
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)
            txt_Club.Focus()

        ElseIf X_Key_Asc = 13 And txt_Prefix.TextLength = 0 Then
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc = 8 And txt_Prefix.TextLength > 0 Then
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc = 47 And txt_Prefix.TextLength > 0 And X_Stroke = False Then
            X_Stroke = True
            e.KeyChar = Chr(X_Key_Asc)

            'Inserisco x evitare errore automaticamente Stroke
            'se digito \ nuovo prefix con flag
        ElseIf X_Key_Asc = 92 And txt_Prefix.TextLength > 0 And X_Stroke = False Then
            X_Key_Asc = 47
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc > 47 And X_Key_Asc < 58 Then
            e.KeyChar = Chr(X_Key_Asc)

            'Imposto analogo a Call e trovo out of Ita
        ElseIf X_Key_Asc > 64 And X_Key_Asc < 91 Then
            If txt_Prefix.TextLength > 0 Then
                X_Pre = Chr(X_Key_Asc)
                X_Key_Asc = 0
                e.KeyChar = Chr(X_Key_Asc)
                txt_Club.Text = X_Pre
                txt_Club.Focus()
                Exit Sub
            Else
                X_Key_Asc = 0
                e.KeyChar = Chr(X_Key_Asc)
                Exit Sub
            End If

        Else
            ' This branch catches a second '/' once X_Stroke is set, Backspace on an empty box,
            ' and every other key.
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)
        End If

    End Sub

    Private Sub txt_Prefix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Prefix.TextChanged

        ' An empty prefix leaves the shared fields as they were.
        If txt_Prefix.TextLength = 0 Then Exit Sub

        Dim X_Pre As String
        Dim X_Num As Int32
        X_Pre = ""
        X_Pre = Trim(txt_Prefix.Text)


        'Vedo se lo Stroke se non c'e lo metto dopo il prefisso
        X_Num = InStr(X_Pre, "/")
        If X_Num <> 0 Then
            X_Stroke = True
        Else
            X_Stroke = False
        End If
        'modifiche 12/07/2010 paese default

        If X_Stroke = False Then
            ' Without a slash, X_Rice_New is prefix, club and unit joined, and the picture is the
            ' resource named '_' plus the prefix. GetObject returns Nothing when no such resource
            ' exists, which clears the picture.
            X_Rice_New = Trim(txt_Prefix.Text) + Trim(txt_Club.Text) + Trim(txt_Unit.Text)
            X_Rice_St = Trim(txt_Prefix.Text)
            pic_Coll.Image = My.Resources.Resources.ResourceManager.GetObject("_" + X_Pre)
        Else
            ' With a slash, X_Rice_St keeps only the text after the first slash. For '5/3', InStr
            ' gives 2 and Substring(2, 3 - 2) yields '3', so X_Rice_New becomes '3' plus club and
            ' unit. The picture is not changed in this branch.
            X_Rice_St = Trim(txt_Prefix.Text)
            Dim X_Num_Pre As Int32
            X_Num_Pre = InStr(1, X_Rice_St, "/", CompareMethod.Text)
            X_Rice_St = X_Rice_St.Substring(X_Num_Pre, Len(X_Rice_St) - X_Num_Pre)
            X_Rice_New = X_Rice_St + Trim(txt_Club.Text) + Trim(txt_Unit.Text)

        End If


    End Sub 'fine modifiche

    Private Sub txt_Club_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Club.GotFocus

        ' With fewer than two characters, such as the single letter moved over from txt_Prefix,
        ' the caret goes to the end so typing continues. A longer name is selected whole, so
        ' typing replaces it.
        If txt_Club.TextLength < 2 Then
            txt_Club.SelectionLength = 0
            txt_Club.SelectionStart = txt_Club.TextLength
        Else
            txt_Club.SelectionStart = 0
            txt_Club.SelectionLength = txt_Club.TextLength
        End If

    End Sub


    Private Sub txt_Club_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Club.KeyDown

    End Sub

    Private Sub txt_Club_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Club.KeyPress

        ' Upper-casing first means lower-case a-z are handled by the A-Z branch below.
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Key_Asc As Int16
        Dim nome_N As String
        X_Key_Asc = Asc(e.KeyChar)

        If X_Key_Asc = 8 And txt_Club.TextLength > 0 Then
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc = 13 And txt_Club.TextLength > 0 Then
            txt_Unit.Focus()

        ElseIf X_Key_Asc = 32 And txt_Club.TextLength > 0 Then

            ' A space is allowed only after the first character, and it is blocked whenever
            ' X_Last_chr holds a space.
            If X_Last_chr = Chr(X_Key_Asc) Then X_Key_Asc = 0 'evito spazio doppio

            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc > 64 And X_Key_Asc < 91 Then
            e.KeyChar = Chr(X_Key_Asc)
        ElseIf X_Key_Asc > 48 And X_Key_Asc < 58 Then
            If txt_Club.TextLength > 0 Then
                nome_N = Chr(X_Key_Asc)
                X_Key_Asc = 0
                txt_Unit.Text = nome_N
                txt_Unit.Focus()
                e.KeyChar = Chr(X_Key_Asc)
                Exit Sub
            Else
                X_Key_Asc = 0
                e.KeyChar = Chr(X_Key_Asc)
            End If
        Else
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)
        End If

    End Sub

    Private Sub txt_Club_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Club.TextChanged

    End Sub

    Private Sub txt_Unit_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Unit.GotFocus

        ' The caret goes to the end with no selection, so the digit carried over from txt_Club is
        ' kept.
        txt_Unit.SelectionLength = 0
        txt_Unit.SelectionStart = txt_Unit.TextLength

    End Sub

    Private Sub txt_Unit_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Unit.KeyDown

    End Sub

    Private Sub txt_Unit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Unit.KeyPress

        e.KeyChar = UCase(e.KeyChar)
        Dim X_Key_Asc As Int16
        X_Key_Asc = Asc(e.KeyChar)

        ' Only digits are accepted, with no leading zero, and Backspace and Enter work only when
        ' the box already has text.
        If e.KeyChar = "0" And txt_Unit.TextLength = 0 Then
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc = 13 And txt_Unit.TextLength > 0 Then
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)
            btn_Find_Click(sender, e)

        ElseIf X_Key_Asc = 13 And txt_Unit.TextLength = 0 Then
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc = 8 And txt_Unit.TextLength > 0 Then
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc > 47 And X_Key_Asc < 58 Then
            e.KeyChar = Chr(X_Key_Asc)
        Else
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)
        End If

    End Sub

    Private Sub txt_Unit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Unit.TextChanged


    End Sub

    ''' <summary>
    ''' The same digits-only rule as txt_Unit applies, without upper-casing, and Enter triggers
    ''' btn_Sav_Click instead.
    ''' </summary>
    Private Sub txt_Prog_R_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Prog_R.KeyPress

        Dim X_Key_Asc As Int16
        X_Key_Asc = Asc(e.KeyChar)

        If e.KeyChar = "0" And txt_Prog_R.TextLength = 0 Then
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc = 13 And txt_Prog_R.TextLength > 0 Then
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)
            btn_Sav_Click(sender, e)

        ElseIf X_Key_Asc = 13 And txt_Prog_R.TextLength = 0 Then
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc = 8 And txt_Prog_R.TextLength > 0 Then
            e.KeyChar = Chr(X_Key_Asc)

        ElseIf X_Key_Asc > 47 And X_Key_Asc < 58 Then
            e.KeyChar = Chr(X_Key_Asc)
        Else
            X_Key_Asc = 0
            e.KeyChar = Chr(X_Key_Asc)
        End If

    End Sub

    Private Sub txt_Prog_R_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Prog_R.TextChanged

        ' While X_Line_Empty is True, edits leave lbl_Avvi as it is; otherwise any edit hides it.
        If X_Line_Empty = True Then Exit Sub
        lbl_Avvi.Visible = False

    End Sub

    Private Sub tsm_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm_Esci.Click

        btn_Uscit_Click(sender, e)

    End Sub

    Public Sub tsm_Log1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm_Log1.Click

        ' Nothing happens unless X_Multilog is True and X_Key_F10 is above zero.
        If X_Multilog = False Then Exit Sub
        If X_Key_F10 <= 0 Then Exit Sub
        ' The log number is written into both labels of frm_Gest_Log before its btn_Sel_Click
        ' runs. X_Log_Prog, X_Call_Use and X_Name_Use are read only after that call.
        frm_Gest_Log.lbl_N_Log.Text = Trim(Str(X_Key_F10))
        frm_Gest_Log.lbl_Id_Log.Text = Trim(Str(X_Key_F10))
        frm_Gest_Log.btn_Sel_Click(sender, e)
        lbl_K_Log.Text = "F10"
        If X_Log_Cart_Use = True Then
            btn_Cambia_Data.Visible = True
        Else
            btn_Cambia_Data.Visible = False
        End If
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))
        lbl_Log.Text = "Log by: " & X_Call_Use & " " & X_Name_Use
        Show_Data()
        ' Frm_Log_Ita_Sit is rebuilt in order: points first, then the score, then Carica_20_C, and
        ' finally the grid.
        Frm_Log_Ita_Sit.Carica_Punti()
        Frm_Log_Ita_Sit.Calcolo_Score()
        Frm_Log_Ita_Sit.Carica_20_C()
        Frm_Log_Ita_Sit.Carica_dgv()
        Me.Refresh()
        txt_Unit.Focus()

    End Sub

    ''' <summary>
    ''' Works the same as tsm_Log1_Click, but is driven by X_Key_F11 and labelled F11.
    ''' </summary>
    Public Sub tsm_Log2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm_Log2.Click

        If X_Multilog = False Then Exit Sub
        If X_Key_F11 <= 0 Then Exit Sub
        frm_Gest_Log.lbl_N_Log.Text = Trim(Str(X_Key_F11))
        frm_Gest_Log.lbl_Id_Log.Text = Trim(Str(X_Key_F11))
        frm_Gest_Log.btn_Sel_Click(sender, e)
        lbl_K_Log.Text = "F11"
        If X_Log_Cart_Use = True Then
            btn_Cambia_Data.Visible = True
        Else
            btn_Cambia_Data.Visible = False
        End If
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))
        lbl_Log.Text = "Log by: " & X_Call_Use & " " & X_Name_Use
        Show_Data()
        Frm_Log_Ita_Sit.Carica_Punti()
        Frm_Log_Ita_Sit.Calcolo_Score()
        Frm_Log_Ita_Sit.Carica_20_C()
        Frm_Log_Ita_Sit.Carica_dgv()
        Me.Refresh()
        txt_Unit.Focus()

    End Sub                                             'Svolge tutte le operazioni di iniziale Log e di set up

    Public Sub tsm_log3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm_log3.Click

        ' Unlike the F10 and F11 paths, this one does not check X_Multilog. Legge_Elenco_Log runs
        ' first, and if it sets X_Error the load stops before btn_Sel_Click.
        X_Key_log = "F12"
        Legge_Elenco_Log()
        If X_Error = True Then Exit Sub
        frm_Gest_Log.btn_Sel_Click(sender, e)
        lbl_K_Log.Text = "F12"
        If X_Log_Cart_Use = True Then
            btn_Cambia_Data.Visible = True
        Else
            btn_Cambia_Data.Visible = False
        End If
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))
        'imposto punto inserimento
        Assegna_Stringhe()
        Show_Data()
        Frm_Log_Ita_Sit.Carica_Punti()
        Frm_Log_Ita_Sit.Calcolo_Score()
        ' Conta_P20 and Colora_Dgv_Log on this form are used here in place of Carica_20_C and
        ' Carica_dgv, and lbl_Log is not updated on this path.
        Conta_P20()
        Colora_Dgv_Log()
        Me.Refresh()
        ' Focus goes to txt_Prefix, the first entry box, rather than to txt_Unit as in the F10 and
        ' F11 paths.
        txt_Prefix.Focus()

    End Sub

    Private Sub tsm_Gest_Abb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm_Gest_Abb.Click

        ' The form is hidden while the modal dialog is open and shown again when it closes.
        Me.Visible = False
        frm_Gest_Abbin.ShowDialog()
        Me.Visible = True

    End Sub

    Private Sub tsm_Option_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm_Option.Click

        ' After the options dialog closes, this form and frm_Main are refreshed before Show_Data
        ' redraws the form's data.
        Me.Visible = False
        frm_Option.ShowDialog()
        Me.Visible = True
        Me.Refresh()


        'Prima rinfresco il contesto in modo da ..
        frm_Main.Refresh()


        Show_Data()
        Me.Visible = True

    End Sub

    Private Sub BackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupToolStripMenuItem.Click

        ' The form's position is stored in the shared fields first. frm_Backup is opened modally,
        ' so this handler waits until it closes.
        X_Agg_Pos_X = Location.X
        X_Agg_Pos_Y = Location.Y
        frm_Backup.ShowDialog()

    End Sub

    Private Sub tsm_Guida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm_Guida.Click

        Apre_CHM("Introduzione.htm", Me)

    End Sub

    Private Sub tsm_Inf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm_Inf.Click


    End Sub

End Class
