' Handles the logging form, where a contact's callsign is entered in three parts (prefix, club,
' unit) and checked before it is saved. Find runs a chain of checks; each one reports through the
' shared X_Error and X_Err_Num flags, and the first failure stops the chain with a message in
' lbl_Avvi. Save then either deletes the selected entry (when Del has armed X_Annul) or inserts a
' new one, replacing a duplicate if Find set X_Dupe. Both paths refresh frm_Log_Ita_Sit and end in
' Clear, which resets the fields and flags for the next entry. Clicking a grid row copies its 18
' columns into X_Row, which Modify and Del use afterwards.
Imports System.Data.SqlServerCe
Imports System.Runtime.CompilerServices
Imports Ita_String.Ita_String
Imports Flag_World

Partial Public Class frm_Log_Ita
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records window positions that other dialogs use to place themselves. Help opens to the right
    ''' with a 10-pixel gap, and the modify dialog is offset by (4, 290). For example, a 600-wide
    ''' form at (100, 50) gives help at X 710 and the modify dialog at (104, 340).
    ''' </summary>
    Private Sub frm_Log_Ita_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Form_Width = Me.Width + 10
        X_Pos_Form_X = Me.Location.X

        X_Pos_Form_Y = Me.Location.Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
        X_Help_Pos_X = Me.Location.X + X_Form_Width
        X_Help_Pos_Y = Me.Location.Y
        X_Mod_Pos_X = X_Pos_Form_X + 4
        X_Mod_Pos_Y = X_Pos_Form_Y + 290
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
    End Sub
    ''' <summary>
    ''' Paints a vertical two-color gradient chosen by lbl_K_Log.Text, only when X_Color is set. Any
    ''' text other than N, F10, F11 or F12 leaves the default background. Each brush is disposed
    ''' after filling so no GDI handle is kept per paint.
    ''' </summary>
    Private Sub frm_Log_Ita_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color Then
            Select Case lbl_K_Log.Text
                Case "N"

                    Dim X_Col1 As Color = Color.Lime
                    Dim X_Col2 As Color = Color.Yellow
                    Dim X_M_Col As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Col1, X_Col2)
                    e.Graphics.FillRectangle(X_M_Col, 0, 0, Me.Width, Me.Height)
                    X_M_Col.Dispose()
                Case "F10"
                    Dim X_Col1 As Color = Color.Cyan
                    Dim X_Col2 As Color = Color.Yellow
                    Dim X_M_Col As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Col1, X_Col2)
                    e.Graphics.FillRectangle(X_M_Col, 0, 0, Me.Width, Me.Height)
                    X_M_Col.Dispose()
                Case "F11"
                    Dim X_Col1 As Color = Color.Cyan
                    Dim X_Col2 As Color = Color.Blue
                    Dim X_M_Col As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Col1, X_Col2)
                    e.Graphics.FillRectangle(X_M_Col, 0, 0, Me.Width, Me.Height)
                    X_M_Col.Dispose()
                Case "F12"
                    Dim X_Col1 As Color = Color.Yellow
                    Dim X_Col2 As Color = Color.Lime
                    Dim X_M_Col As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Col1, X_Col2)
                    e.Graphics.FillRectangle(X_M_Col, 0, 0, Me.Width, Me.Height)
                    X_M_Col.Dispose()
            End Select

        End If

    End Sub
    ''' <summary>
    ''' The gradient's end point is Me.Height, so the whole form is repainted on resize; otherwise
    ''' old gradient bands would stay.
    ''' </summary>
    Private Sub frm_Log_Ita_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()

    End Sub

    ''' <summary>
    ''' Loads the clicked row into X_Row and switches the form from entry mode to showing or
    ''' modifying that entry.
    ''' </summary>
    Private Sub dgv_Log_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Log.CellClick
        Dim x_Col_Str As String
        Dim X_Prog, X_Ix, x_Ind As Integer
        Dim x_Row_Car As String

        If dgv_Log.RowCount < 1 Then
            Exit Sub
        End If

        lbl_Avvi.Visible = False

        ' Copies columns 0 to 17 into the shared X_Row; btn_Mod reads column 17 and this handler
        ' reads column 13 for the warning check.
        For x_Ind = 0 To 17
            X_Row(x_Ind) = dgv_Log.CurrentRow.Cells(x_Ind).Value.ToString
        Next

        ' Column 0 is compared with the row count, so Delete appears only for the row whose number
        ' equals the count, which is the latest entry when rows are numbered 1 to n.
        If X_Row(0) = dgv_Log.RowCount Then
            btn_Del.Visible = True
        Else
            btn_Del.Visible = False
        End If

        btn_Mod.Enabled = True
        X_Mod_Log = True
        x_Col_Str = ""
        X_Prog = 0

        ' InStr returns a 1-based position, so a nonzero result counts as True. For "15/1AT3" the
        ' slash is at 3, X_Prog becomes 2, and the resource image name is "_15".
        If InStr(X_Row(2), "/") Then
            X_Prog = InStr(X_Row(2), "/", CompareMethod.Text) - 1
            x_Col_Str = "_" + X_Row(2).Substring(0, X_Prog)
            pic_Coll.Image = My.Resources.ResourceManager.GetObject(x_Col_Str)
        Else

            ' With no slash, the leading digits are collected until the first non-digit (ASCII 48
            ' to 57). For "1AT5" this gives "_1", the same image Clear loads for its default
            ' prefix "1".
            For X_Ix = 0 To Len(X_Row(2)) - 1
                x_Row_Car = X_Row(2).Substring(X_Ix, 1)

                If Asc(x_Row_Car) > 47 And Asc(x_Row_Car) < 58 Then
                    x_Col_Str = x_Col_Str + x_Row_Car
                Else
                    Exit For
                End If
            Next
            x_Col_Str = "_" + x_Col_Str
            pic_Coll.Image = My.Resources.ResourceManager.GetObject(x_Col_Str)
        End If

        ' A "Y" in column 13 shows a language-dependent warning and stops here, so the entry
        ' fields stay in their current mode. Str puts a leading space before positive numbers, so
        ' Trim is needed: with X_Lang_V = 0 the key is "String64".
        If X_Row(13) = "Y" Then
            lbl_Avvi.Visible = True
            lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" + Trim(Str(64 + X_Lang_V)))
            Exit Sub
        End If

        lbl_Avvi.Visible = False
        lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" + Trim(Str(5 + X_Lang_V)))
        lbl_Prog_I.Visible = False
        lbl_Prog_Mod.Visible = True

        ' Modify mode hides the three entry boxes and locks Find, the report toggle, the mode
        ' toggle and the date change, so only the loaded entry can be acted on.
        btn_Find.Enabled = False
        lbl_Call_M.Visible = True
        txt_Prefix.Visible = False
        txt_Club.Visible = False
        txt_Unit.Visible = False
        btn_Rst.Enabled = False
        btn_Mode.Enabled = False
        btn_Cambia_Data.Enabled = False

        ' The grid columns do not follow label order; for example column 7 feeds the country label
        ' while columns 5 and 6 feed the two location labels.
        lbl_Prog_Mod.Text = X_Row(0)
        txt_Prog_R.Text = X_Row(1)
        lbl_Call_M.Text = X_Row(2)
        lbl_Oper_L.Text = X_Row(3)
        lbl_Gen.Text = X_Row(4)
        lbl_Coun_L.Text = X_Row(7)
        lbl_Pv_Col.Text = X_Row(5)
        lbl_Reg_Col.Text = X_Row(6)
        lbl_Rs.Text = X_Row(8)

    End Sub
    Private Sub dgv_Log_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Log.CellContentClick

    End Sub

    ''' <summary>
    ''' Toggles between the report label and its two combo boxes; cmb_S_SelectedIndexChanged also
    ''' switches back to the label.
    ''' </summary>
    Private Sub btn_Rst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Rst.Click
        If lbl_Rs.Visible = True Then
            lbl_Rs.Visible = False
            cmb_R.Visible = True
            cmb_S.Visible = True
            Exit Sub
        End If
        lbl_Rs.Visible = True
        cmb_R.Visible = False
        cmb_S.Visible = False
    End Sub
    ''' <summary>
    ''' Same toggle for the mode selector, but it tests the combo box's visibility instead of the
    ''' label's.
    ''' </summary>
    Private Sub btn_Mode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Mode.Click
        If cmb_Mode.Visible = False Then
            lbl_Mode.Visible = False
            cmb_Mode.Visible = True
            Exit Sub
        End If

        lbl_Mode.Visible = True
        cmb_Mode.Visible = False
    End Sub
    ''' <summary>
    ''' Opening the date panel stops the main form's clock and disables Save until a date is
    ''' confirmed in btn_Ch_Click. Closing the panel here restarts the clock.
    ''' </summary>
    Private Sub btn_Cambia_Data_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Cambia_Data.Click
        If pan_Time.Visible = True Then
            frm_Main.tim_Clock.Enabled = True
            pan_Time.Visible = False
            btn_Sav.Enabled = True

            Exit Sub
        End If
        frm_Main.tim_Clock.Enabled = False
        lbl_Data.Text = ""
        pan_Time.Visible = True
        btn_Sav.Enabled = False
        cmb_Date.Focus()

    End Sub

    ''' <summary>
    ''' Checks the entered callsign in a fixed order: required fields, a slash split, own-call
    ''' check, two country checks, directory lookup, contest permission, a further permission check,
    ''' then the duplicate check. Each check that sets X_Error ends the method.
    ''' </summary>
    Public Sub btn_Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find.Click
        Dim X_Rst_V As Integer
        Dim X_Ln_L As Integer
        Dim X_Rice_C As String


        ' All three parts are required and focus goes to the first empty one. Only the prefix is
        ' tested after trimming.
        If Trim(txt_Prefix.Text) = "" Then
            txt_Prefix.Focus()
            Exit Sub
        End If

        If txt_Club.Text = "" Then
            txt_Club.Focus()
            Exit Sub
        End If

        If txt_Unit.Text = "" Then
            txt_Unit.Focus()
            Exit Sub
        End If

        lbl_Avvi.Text = ""
        lbl_Avvi.Visible = False
        Conta_P20()

        X_Rice_C = Trim(txt_Prefix.Text)
        ' A prefix ending in "/" is incomplete; the caret moves to its end for the user to finish
        ' it. The prefix is known to be non-empty here, so Substring has a last character to read.
        If X_Rice_C.Substring(Len(X_Rice_C) - 1, 1) = "/" Then
            txt_Prefix.SelectionStart = txt_Prefix.TextLength
            txt_Prefix.SelectionLength = 0
            txt_Prefix.Focus()
            Exit Sub
        End If

        ' In stroke mode the prefix is split at its first "/". For "ABC/12": X_Rst_V = 4, X_Ln_L =
        ' 6 - 4 = 2, X_Rice_Cou = "ABC", X_Rice_St = "12", and the search call is "12" plus club
        ' plus unit.
        If X_Stroke = False Then
            X_Rice_New = Trim(txt_Prefix.Text) + Trim(txt_Club.Text) + Trim(txt_Unit.Text)
            X_Rice_Cou = Trim(txt_Prefix.Text)
        Else
            X_Rice_St = Trim(txt_Prefix.Text)
            X_Rst_V = InStr(1, X_Rice_St, "/", CompareMethod.Text)
            X_Ln_L = Trim(CStr(Len(X_Rice_St) - X_Rst_V))
            X_Rice_Cou = X_Rice_St.Substring(0, X_Rst_V - 1)
            ' These prefix values before the slash are refused in stroke mode.
            If X_Rice_Cou = "1" Or X_Rice_Cou = "15" Or X_Rice_Cou = "36" Or X_Rice_Cou = "138" Or X_Rice_Cou = "165" Then
                lbl_Avvi.Visible = True
                lbl_Avvi.Text = "Combinazione Stroke Non Ammessa"
                txt_Prefix.Focus()
                Exit Sub
            End If
            X_Rice_St = X_Rice_St.Substring(X_Rst_V, X_Ln_L)

            X_Rice_New = X_Rice_St + Trim(txt_Club.Text) + Trim(txt_Unit.Text)

        End If

        ' The score and error flags are reset once here; the later checks only ever set X_Error,
        ' so any true value means the latest check failed.
        X_Point_Qso = 0
        X_Error = False
        X_Err_Num = 0


        Controllo_User()

        If X_Error Then
            ' Codes 2 and 3 show the same message; any other code shows nothing but still stops
            ' the lookup.
            Select Case X_Err_Num
                Case 1
                    lbl_Avvi.Text = "Non puoi mettere a Log il Tuo Nominativo"
                    lbl_Avvi.Visible = True

                Case 2
                    lbl_Avvi.Text = "Non puoi mettere a Log il Tuo Nominativo o di uno dei componenti della multi"
                    lbl_Avvi.Visible = True

                Case 3
                    lbl_Avvi.Text = "Non puoi mettere a Log il Tuo Nominativo o di uno dei componenti della multi"
                    lbl_Avvi.Visible = True

            End Select

            Exit Sub

        End If

        ' The country is checked twice, with arguments 1 and 2; either check can set X_Country_Del
        ' and block the entry until Clear.
        Controllo_Country(1)
        If X_Country_Del Then
            lbl_Avvi.Visible = True
            lbl_Avvi.Text = "COUNTRY DELETED - IMPOSSIBILE CONTINUARE" + Chr(13) + "Premi Clear per Continuare"
            btn_Clear.Focus()
            Exit Sub
        End If
        Controllo_Country(2)

        If X_Country_Del Then
            lbl_Avvi.Visible = True
            lbl_Avvi.Text = "COUNTRY DELETED - IMPOSSIBILE CONTINUARE" + Chr(13) + "Premi Clear per Continuare"
            btn_Clear.Focus()
            Exit Sub

        End If

        ' A clean lookup locks the entry fields and fills the details with Assegna_dati. When
        ' X_Error is set, the callsign is unknown and the form switches to insertion mode with Add
        ' and Insert buttons.
        legge_Dir()

        If X_Error = False Then
            btn_Find.Enabled = False
            lbl_Call_M.Text = txt_Prefix.Text + txt_Club.Text + txt_Unit.Text
            lbl_Call_M.Visible = True
            txt_Prefix.Visible = False
            txt_Club.Visible = False
            txt_Unit.Visible = False
            Assegna_dati()
            btn_Sav.Enabled = True
            txt_Prog_R.Enabled = True

            txt_Prog_R.Focus()

        Else

            X_Insert = True
            btn_Agg.Visible = True
            btn_Sav.Visible = False
            btn_Inserim.Visible = True
            txt_Prefix.Enabled = False
            txt_Club.Enabled = False
            txt_Unit.Enabled = False
            btn_Mod.Enabled = False
            btn_Find.Enabled = False
            lbl_Avvi.Visible = True

            ' This resource key has no language offset, unlike the ones built from X_Lang_V.
            lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" + Trim(Str(22))) + Chr(13) + "Attenzione Puoi Inserire Solo Stazioni previste dal regolamento od Italiani all'estero"

            Exit Sub

        End If

        Controllo_Abilitazioni_Contest()
        If X_Error = True Then
            lbl_Avvi.Visible = True
            lbl_Avvi.BackColor = Color.Yellow
            lbl_Avvi.ForeColor = Color.Red
            lbl_Avvi.Text = "A Questo Contest Possono Partecipare solo Stazioni Italiane od Italiane all'Estero"
            btn_Sav.Enabled = False
            txt_Prog_R.Enabled = False
            btn_Clear.Focus()
            Exit Sub
        End If

        Control_Abil()

        If X_Error Then
            lbl_Avvi.Text = "Quest Call non è un Italiano All'estero"
            lbl_Avvi.Visible = True
            btn_Sav.Enabled = False
            txt_Prog_R.Enabled = False
            Exit Sub

        End If

        ' X_Error here marks a duplicate. X_Dupe tells btn_Sav_Click to run statement 16 before
        ' inserting.
        Legge_Log()

        If X_Error Then
            X_Dupe = True
            lbl_Avvi.Visible = True
            txt_Prog_R.Enabled = False
            btn_Clear.Focus()

            Exit Sub
        End If
        txt_Prog_R.Enabled = True
        Controllo_News()
        Lbl_Scc.Text = Trim(Str(X_Point_Qso))
        txt_Prog_R.Focus()

    End Sub
    ''' <summary>
    ''' Deletes when X_Annul is armed; otherwise it validates and inserts. Both paths refresh the
    ''' situation form and end in Clear.
    ''' </summary>
    Public Sub btn_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav.Click
        If X_Annul Then
            Salva_Ann_Qso()
            X_Annul = False
            btn_Del.Visible = False
            lbl_Avvi.Visible = False
            ' Show_Data and Clear run here and again at the end of the method, because the flow
            ' continues past the If.
            Show_Data()
            btn_Clear_Click(sender, e)
        Else

            ' The prefix and unit checks and Controllo_Errori are skipped when X_Line_Empty is
            ' set.
            If X_Line_Empty = False Then
                If txt_Prefix.TextLength = 0 Or txt_Unit.TextLength = 0 Then
                    If txt_Prefix.TextLength = 0 Then
                        txt_Prefix.Focus()
                        Exit Sub
                    End If
                    If txt_Unit.TextLength = 0 Then
                        txt_Unit.Focus()
                        Exit Sub
                    End If
                End If
                Controllo_Errori()
                If X_Error Then
                    Select Case X_Err_Num
                        Case 1

                            lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" + Trim(Str(14)))
                            lbl_Avvi.Visible = True
                            txt_Prog_R.Focus()
                            Exit Sub

                        ' Codes 2 to 4 show the Insert button and set X_Modif and X_Anag, so the
                        ' user can open the registry dialog instead of saving.
                        Case 2
                            lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" + Trim(Str(15)))
                            lbl_Avvi.Visible = True
                            btn_Inserim.Visible = True
                            X_Modif = True
                            X_Anag = 1

                            Exit Sub

                        Case 3
                            lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" + Trim(Str(17)))
                            lbl_Avvi.Visible = True
                            btn_Inserim.Visible = True
                            X_Modif = True
                            X_Anag = 1

                            Exit Sub

                        Case 4
                            lbl_Avvi.Text = My.Resources.ResourceManager.GetString("String" + Trim(Str(16)))
                            lbl_Avvi.Visible = True
                            btn_Inserim.Visible = True
                            X_Modif = True
                            X_Anag = 1

                            Exit Sub

                    End Select

                End If

            End If

            ' The connection is opened only if it is closed, and closed after statement 16 runs,
            ' before Salva_Qso.
            If X_Dupe Then

                Crea_sSQL(16)
                X_Cmd = New SqlCeCommand(sSQL(16), X_Con_Ita)
                If X_Con_Ita.State = ConnectionState.Closed Then

                    X_Con_Ita.Open()

                End If

                X_Cmd.ExecuteNonQuery()
                X_Con_Ita.Close()
                X_Dupe = False
            End If

            Assegna_Insert()
            X_Line_Empty = False
            Salva_Qso()
            X_Backup = True
        End If

        ' Recomputes the situation form in this order: points before score, then the lists.
        ' Application.DoEvents lets that form repaint before the database update.
        frm_Log_Ita_Sit.Carica_Punti()
        frm_Log_Ita_Sit.Calcolo_Score()
        frm_Log_Ita_Sit.Carica_20_C()
        frm_Log_Ita_Sit.Carica_dgv()
        frm_Log_Ita_Sit.Carica_dgvc()
        frm_Log_Ita_Sit.Carica_Cou()
        Application.DoEvents()

        Agg_Db_Use()

        Conta_P20()
        Show_Data()
        btn_Clear_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Restores entry mode: default prefix "1" and club "AT", fields shown and enabled, optional
    ''' panels and buttons hidden, Save disabled until a successful Find. It also clears X_Dupe,
    ''' X_Annul, X_Error, X_Err_Num and X_Stroke. Clicking Clear after Del is what cancels a pending
    ''' deletion.
    ''' </summary>
    Public Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click

        txt_Prefix.Text = "1"
        txt_Club.Text = "AT"
        txt_Unit.Text = ""
        txt_Prog_R.Text = ""
        lbl_Oper_L.Text = ""
        lbl_Gen.Text = ""
        lbl_Pv_Col.Text = ""
        lbl_Reg_Col.Text = ""
        lbl_Coun_L.Text = ""
        lbl_Call_M.Text = ""
        lbl_Prog_Mod.Text = ""
        Lbl_Scc.Text = ""
        lbl_Call_M.Visible = False
        txt_Prefix.Enabled = True
        txt_Club.Enabled = True
        txt_Unit.Enabled = True
        txt_Prefix.Visible = True
        txt_Club.Visible = True
        txt_Unit.Visible = True
        lbl_Avvi.Visible = False
        lbl_Prog_Mod.Visible = False
        lbl_Prog_I.Visible = True
        dgv_Log.ClearSelection()
        txt_Prog_R.Enabled = False
        btn_Find.Enabled = True
        btn_Mod.Enabled = False
        dgv_Log.Enabled = True
        If pan_Time.Visible Then
            pan_Time.Visible = False
        End If

        btn_Inserim.Visible = False
        btn_Agg.Visible = False
        btn_Del.Visible = False
        btn_Sav.Visible = True
        btn_Sav.Enabled = False

        tst_New_P20.BackColor = Color.DimGray
        tst_New_Cou_P.BackColor = Color.DimGray
        tst_New_Pv_P.BackColor = Color.DimGray

        X_Dupe = False
        X_Annul = False
        X_Err_Num = 0
        X_Error = False
        X_Stroke = False

        btn_Rst.Enabled = True
        cmb_R.Visible = False
        cmb_S.Visible = False
        lbl_Rs.Visible = True

        btn_Mode.Enabled = True
        cmb_Mode.Visible = False
        lbl_Mode.Visible = True

        ' "_1" is the image that the grid-click rule picks for the default prefix "1".
        Dim x_Col_Str = "_1"
        pic_Coll.Image = My.Resources.ResourceManager.GetObject(x_Col_Str)

        txt_Prefix.Focus()

    End Sub
    ''' <summary>
    ''' Passes the row id from X_Row(17) to the modal modify dialog, then refreshes the situation
    ''' form. Unlike Save, it does not call Carica_Punti.
    ''' </summary>
    Private Sub btn_Mod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Mod.Click
        btn_Mod.Enabled = False
        frm_Mod_Qso.lbl_Mod_Id.Text = X_Row(17)
        frm_Mod_Qso.ShowDialog()
        lbl_Prog_Mod.Text = ""

        frm_Log_Ita_Sit.Calcolo_Score()
        frm_Log_Ita_Sit.Carica_20_C()
        frm_Log_Ita_Sit.Carica_dgvc()
        frm_Log_Ita_Sit.Carica_dgv()
        frm_Log_Ita_Sit.Carica_Cou()

        Agg_Db_Use()
        Conta_P20()
        Show_Data()
        btn_Clear_Click(sender, e)
    End Sub
    Private Sub btn_Inserim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Inserim.Click
        btn_Inserim.Visible = False
        btn_Agg.Visible = False
        lbl_Avvi.Text = "ATTENZIONE" + Chr(13) + "Le Modifiche o Gli inserimenti devono essere comunicati al contest Manager" + Chr(13) + "Attenzione Puoi Inserire Solo Stazioni previste dal regolamento od Italiani all'estero"

        ' Both branches pass X_Rice_St unchanged.
        If X_Stroke Then
            frm_Ins_Anag_Log.lbl_P_I.Text = Trim(X_Rice_St)
        Else
            frm_Ins_Anag_Log.lbl_P_I.Text = Trim(X_Rice_St)
        End If

        frm_Ins_Anag_Log.lbl_Call_Log.Text = X_Rice_New

        frm_Ins_Anag_Log.lbl_Pre_S.Text = Trim(txt_Prefix.Text)
        frm_Ins_Anag_Log.lbl_C_i.Text = txt_Club.Text
        frm_Ins_Anag_Log.lbl_U_I.Text = Trim(txt_Unit.Text)

        ' After the modal registry dialog closes, Find runs again so the newly entered callsign
        ' goes through the full check chain.
        frm_Ins_Anag_Log.ShowDialog()
        lbl_Avvi.Visible = False
        btn_Find_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Nothing is deleted here. Setting X_Annul makes the next Save delete the entry, and Clear
    ''' cancels it.
    ''' </summary>
    Private Sub btn_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del.Click
        Dim X_Mess As String
        X_Mess = "ATTENZIONE" + Chr(13)
        X_Mess = X_Mess + "Stai per eliminare il Qso selezionato, l'operazione è definitiva" + Chr(13)
        X_Mess = X_Mess + "Premi Salva per confermare o Clear per annullare"
        lbl_Avvi.Text = X_Mess

        lbl_Avvi.Visible = True
        X_Annul = True

        btn_Sav.Enabled = True
        btn_Sav.Focus()

    End Sub

    Public Sub btn_Uscit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Uscit.Click

        ' X_Esci is set before Close, so the flag is already true during closing.
        Me.X_Esci = True
        Me.Close()

    End Sub
    ''' <summary>
    ''' With a chosen date, builds a timestamp with zero seconds; for example, hour "09" and minute
    ''' "05" give "&lt;date&gt; 09:05:00", and the clock stays stopped. Without a date, the live
    ''' clock resumes.
    ''' </summary>
    Private Sub btn_Ch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ch.Click

        pan_Time.Visible = False
        btn_Sav.Enabled = True
        If cmb_Date.Text <> "Select Date" Then
            lbl_Data.Text = cmb_Date.Text + " " + cmb_Ora.Text + ":" + cmb_Time.Text + ":00"
        Else
            frm_Main.tim_Clock.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Saves the form position for the dialog, then reruns Find after it closes, just as Insert
    ''' does.
    ''' </summary>
    Private Sub btn_Agg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Agg.Click
        X_Agg_Pos_X = Location.X
        X_Agg_Pos_Y = Location.Y
        frm_Auto_Agg.ShowDialog()
        btn_Find_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Every typed key is replaced by Chr(0), so the list can only be changed by selection; the
    ''' UCase result is overwritten.
    ''' </summary>
    Private Sub cmb_R_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_R.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub
    Private Sub cmb_R_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_R.SelectedIndexChanged
        Legge_Rs()
    End Sub

    Private Sub cmb_S_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_S.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub
    ''' <summary>
    ''' Picking the second value finishes the report choice and switches back to the label.
    ''' </summary>
    Private Sub cmb_S_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_S.SelectedIndexChanged
        Legge_Rs()
        cmb_R.Visible = False
        cmb_S.Visible = False
        lbl_Rs.Visible = True

    End Sub

    Private Sub cmb_Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Date.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub
    ''' <summary>
    ''' The first and second entries of X_Date_I load the other lists with arguments 1 and 2 and
    ''' preset the hour and minute; any other date uses argument 3. Single digits get a leading
    ''' zero, so X_Minut = 5 shows "05".
    ''' </summary>
    Private Sub cmb_Date_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Date.SelectedIndexChanged
        Dim X_Ora_Sec, X_Min_Sec As String
        If cmb_Date.Text = X_Date_I(0) Then
            Carica_Cmb_Date(1)
            X_Min_Sec = CStr(X_Minut)
            If Len(Trim(X_Min_Sec)) = 1 Then X_Min_Sec = "0" + X_Min_Sec
            cmb_Time.Text = X_Min_Sec

            X_Ora_Sec = CStr(X_Ora)
            If Len(Trim(X_Ora_Sec)) = 1 Then X_Ora_Sec = "0" + X_Ora_Sec
            cmb_Ora.Text = X_Ora_Sec

            Exit Sub
        End If

        If cmb_Date.Text = X_Date_I(1) Then
            Carica_Cmb_Date(2)
            X_Min_Sec = CStr(X_Minut)
            If Len(Trim(X_Min_Sec)) = 1 Then X_Min_Sec = "0" + X_Min_Sec
            cmb_Time.Text = X_Min_Sec

            X_Ora_Sec = CStr(X_Ora)
            If Len(Trim(X_Ora_Sec)) = 1 Then X_Ora_Sec = "0" + X_Ora_Sec
            cmb_Ora.Text = X_Ora_Sec
            Exit Sub
        End If

        Carica_Cmb_Date(3)

    End Sub

    Private Sub cmb_Ora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Ora.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub
    Private Sub cmb_Ora_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Ora.SelectedIndexChanged
    End Sub
End Class
