' Fills the log's value arrays from form controls, keeps a running point total for the current
' contact, and reads and writes two SQL Server CE databases through X_Con_Ita and X_Con_Dbg.
' legge_Dir and Legge_Country_S load a record into X_Qso_S and X_Qso_N. Assegna_dati and
' Control_Abil then read those slots, and Assegna_Insert copies the result into X_Log_N and
' X_Log_S. Points build up in X_Point_Qso across Assegna_dati and Controllo_News. Every query is
' first prepared into sSQL(n) by Crea_sSQL(n), run on a fresh X_Cmd, and the connection is closed
' once the reader or command is done.
Imports System.Data.SqlServerCe
Imports img_Gen.img_Gen

Partial Public Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills X_Log_N slots 0–6 and X_Log_S slots 0–25 in one pass. CInt throws InvalidCastException
    ''' if lbl_Prog_I, txt_Prog_R, txt_Unit or, when X_Stroke is False, txt_Prefix holds text that
    ''' is not numeric.
    ''' </summary>
    Private Sub Assegna_Insert()
        X_Log_N(0) = CInt(lbl_Prog_I.Text)
        X_Log_N(1) = CInt(txt_Prog_R.Text)
        ' With X_Stroke the numbers in slots 2 and 6 come from X_Rice_Cou and X_Rice_St. Otherwise
        ' both slots get the same txt_Prefix value.
        If X_Stroke = True Then
            X_Log_N(2) = CInt(X_Rice_Cou)
            X_Log_N(6) = CInt(X_Rice_St)
        Else
            X_Log_N(2) = CInt(txt_Prefix.Text)
            X_Log_N(6) = CInt(txt_Prefix.Text)
        End If
        X_Log_N(3) = CInt(txt_Unit.Text)
        X_Log_N(4) = X_N_Log_Use 'N_LOG_USE
        X_Log_N(5) = X_Point_Qso 'Point_Qso

        ' The call is built from the trimmed prefix, club and unit joined with nothing between
        ' them, for example "1", "AT" and "234" give "1AT234".
        X_Log_S(0) = Trim(txt_Prefix.Text) & Trim(txt_Club.Text) & Trim(txt_Unit.Text) 'CALL_C
        X_Log_S(1) = Trim(lbl_Oper_L.Text) 'Oper
        X_Log_S(2) = Trim(lbl_Gen.Text)  'Gen
        X_Log_S(3) = Trim(lbl_Coun_L.Text)  'lbl_Coun_L.Text
        ' lbl_Data is split by position: the first 10 characters are the date and the next 9 the
        ' time, e.g. "01/02/2020 14:05:00" gives "01/02/2020" and " 14:05:00", which is trimmed to
        ' "14:05:00". The time must be cut out before slot 4 is overwritten with the date. A
        ' trimmed label shorter than 19 characters makes Substring throw.
        X_Log_S(4) = Trim(lbl_Data.Text) 'Date
        X_Log_S(5) = X_Log_S(4).Substring(10, 9) 'Time 
        X_Log_S(4) = X_Log_S(4).Substring(0, 10) 'Date
        X_Log_S(5) = Trim(X_Log_S(5)) 'Time

        ' X_Line_Empty picks the annotation pair: "Y" with the trimmed status-bar time, or "N"
        ' with the literal "0".
        If X_Line_Empty = True Then
            X_Log_S(6) = "Y" 'ANN
            X_Log_S(7) = Trim(sts_Time.Text) 'T_ANN
        Else
            X_Log_S(6) = "N" 'ANN
            X_Log_S(7) = "0" 'T_ANN

        End If
        X_Log_S(8) = Trim(X_Anno) 'ANNO
        X_Log_S(9) = Trim(lbl_Gen.Text) 'Gen
        X_Log_S(10) = Trim(X_Gen_Use) 'Gen User
        X_Log_S(11) = Trim(X_Call_Use) 'X_Call_Use
        X_Log_S(12) = Trim(X_Name_Use)  'X_Name_Use
        X_Log_S(13) = Trim(X_Prov_Rtx_Use)  'X_Prov_Rtx_Use
        X_Log_S(14) = Trim(X_Ft)  'Ft

        X_Log_S(15) = Trim(txt_Club.Text) 'Club


        X_Log_S(16) = Trim(lbl_Rs.Text) 'Rst
        X_Log_S(17) = Trim(lbl_Mode.Text) 'Mode
        X_Log_S(18) = Trim(lbl_Band.Text)  'lbl_Band.Text
        ' Slot 19 records X_Stroke as "Y"/"N". Slots 20–22 carry X_Qso_S(26)–(28), which
        ' Legge_Country_S fills, only in that case, and are empty strings otherwise.
        If X_Stroke = True Then
            X_Log_S(19) = "Y"
        Else
            X_Log_S(19) = "N"
        End If
        X_Log_S(20) = If(X_Stroke, X_Qso_S(26), "") 'Cont
        X_Log_S(21) = If(X_Stroke, X_Qso_S(27), "") 'Zona
        X_Log_S(22) = If(X_Stroke, X_Qso_S(28), "") 'Desc
        ' The comparison is exact and untrimmed, so " AT" or "at" in the club box gives "N".
        If txt_Club.Text = "AT" Then
            X_Log_S(23) = "A" 'AT
        Else
            X_Log_S(23) = "N" 'AT
        End If

        X_Log_S(24) = Trim(lbl_Pv_Col.Text) 'Pr Rx
        X_Log_S(25) = Trim(lbl_Reg_Col.Text) 'Reg Rx

    End Sub

    ''' <summary>
    ''' Shows the operator and Gen values that legge_Dir stored in X_Qso_S(2) and (3), then sets
    ''' province, region and country labels and adds the base points for the contact to X_Point_Qso.
    ''' </summary>
    Private Sub Assegna_dati()

        lbl_Oper_L.Text = X_Qso_S(2)
        lbl_Gen.Text = X_Qso_S(3)
        ' With X_Stroke the province and region are forced to "IE"/"ITE" and Legge_Country_S
        ' replaces the country in X_Qso_S(6) before it reaches lbl_Coun_L.
        If X_Stroke = True Then
            X_Qso_S(4) = "IE"
            X_Qso_S(5) = "ITE"
            Legge_Country_S()
        End If

        ' The ITA_ESTERO flag read by legge_Dir into X_Qso_S(15) forces the same "IE"/"ITE" pair
        ' without a country lookup.
        If X_Qso_S(15) = "Y" Then
            X_Qso_S(4) = "IE"
            X_Qso_S(5) = "ITE"
        End If
        lbl_Pv_Col.Text = X_Qso_S(4)
        lbl_Reg_Col.Text = X_Qso_S(5)

        lbl_Coun_L.Text = X_Qso_S(6)
        ' X_Point_Qso is added to, not set. A country equal to X_Country_Rtx_Use adds
        ' X_Punt_C1(1), and any other country adds X_Punt_C1(2). Controllo_News later adds to the
        ' same total.
        If X_Qso_S(6) = X_Country_Rtx_Use Then
            X_Point_Qso = X_Point_Qso + X_Punt_C1(1)
        Else
            X_Point_Qso = X_Point_Qso + X_Punt_C1(2)
        End If


    End Sub

    ''' <summary>
    ''' Reads the saved window position and moves the form there. If several rows come back the last
    ''' one wins, and with no rows the previous X_Form_Pos_X/Y values are used. An empty or
    ''' non-numeric column makes CInt throw.
    ''' </summary>
    Private Sub Legge_Pos()
        Crea_sSQL(10)
        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)

        Dim X_R As SqlCeDataReader
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_R = X_Cmd.ExecuteReader()
        Do While X_R.Read
            X_Form_Pos_X = CInt(X_R("POS_X").ToString)
            X_Form_Pos_Y = CInt(X_R("POS_Y").ToString)
        Loop
        X_R.Close()
        X_Con_Ita.Close()
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)

    End Sub

    ''' <summary>
    ''' Fills the hour list with 00–23 and the minute list with 00–59 as two-digit strings. Only
    ''' those two lists are cleared first, so cmb_Date, cmb_Mode, cmb_R and cmb_S gain their items
    ''' again on every call.
    ''' </summary>
    Private Sub Carica_Cmb()
        Dim A As Integer, Y As Integer
        Dim X_Tmp As String

        cmb_Ora.Items.Clear()
        cmb_Time.Items.Clear()

        ' Str puts a leading space before non-negative numbers, so Trim must run before the length
        ' check, e.g. 7 → " 7" → "7" → "07".
        For A = 0 To 23 'Leggo le ore
            X_Tmp = Trim(Str(A))
            If X_Tmp.Length = 1 Then
                X_Tmp = "0" + X_Tmp
            End If
            cmb_Ora.Items.Add(X_Tmp)
        Next

        For Y = 0 To 59 'Leggo i minuti
            X_Tmp = Trim(Str(Y))
            If X_Tmp.Length = 1 Then
                X_Tmp = "0" + X_Tmp
            End If
            cmb_Time.Items.Add(X_Tmp)
        Next
        ' "Select Date" is set as the box text only, as a prompt; it is not one of the two
        ' X_Date_I items.
        cmb_Date.Items.Add(X_Date_I(0))
        cmb_Date.Items.Add(X_Date_I(1))
        cmb_Date.Text = "Select Date"
        cmb_Ora.Text = "00"
        cmb_Time.Text = "00"

        'Carico i modi
        cmb_Mode.Items.Add("Ssb")
        cmb_Mode.Items.Add("AM")
        cmb_Mode.Items.Add("FM")
        cmb_Mode.Text = "Ssb"

        'Carico Rst
        cmb_R.Items.Add("5")
        cmb_R.Items.Add("4")
        cmb_R.Items.Add("3")
        cmb_R.Items.Add("2")
        cmb_R.Items.Add("1")
        cmb_R.Text = "5"

        ' Signal values run from 9 down to 0 and then 9+ levels. Legge_Rs joins the chosen R and S
        ' texts, e.g. "5" and "9+10" give "59+10".
        cmb_S.Items.Add("9")
        cmb_S.Items.Add("8")
        cmb_S.Items.Add("7")
        cmb_S.Items.Add("6")
        cmb_S.Items.Add("5")
        cmb_S.Items.Add("4")
        cmb_S.Items.Add("3")
        cmb_S.Items.Add("2")
        cmb_S.Items.Add("1")
        cmb_S.Items.Add("0")
        cmb_S.Items.Add("9+")
        cmb_S.Items.Add("9+5")
        cmb_S.Items.Add("9+10")
        cmb_S.Items.Add("9+15")
        cmb_S.Items.Add("9+20")
        cmb_S.Items.Add("9+25")
        cmb_S.Items.Add("9+30")
        cmb_S.Items.Add("9+35")
        cmb_S.Items.Add("9+40")
        cmb_S.Items.Add("9+50")
        cmb_S.Items.Add("9+60")
        cmb_S.Text = "9"

    End Sub

    ''' <summary>
    ''' Rebuilds the hour list for the range chosen by X_Sc, then selects X_Ora and X_Minut in the
    ''' boxes.
    ''' </summary>
    Private Sub Carica_Cmb_Date(X_Sc As Integer)
        Dim A As Integer, Y As Integer
        Dim X_Tmp As String, X_Ln As String
        Dim Xh As String

        ' Case 1 gives hours 13–23, case 2 gives 00–13 and case 3 gives 00–23; minutes are 00–59
        ' in each. Any other X_Sc leaves both lists unchanged but still sets their text.
        Select Case X_Sc
            Case 1
                cmb_Ora.Items.Clear()
                cmb_Time.Items.Clear()
                For A = 13 To 23 'Leggo le ore
                    X_Tmp = Trim(Str(A))
                    If X_Tmp.Length = 1 Then
                        X_Tmp = "0" + X_Tmp
                    End If
                    cmb_Ora.Items.Add(X_Tmp)
                Next
                For Y = 0 To 59 'Leggo i minuti
                    X_Tmp = Trim(Str(Y))
                    If X_Tmp.Length = 1 Then
                        X_Tmp = "0" + X_Tmp
                    End If
                    cmb_Time.Items.Add(X_Tmp)
                Next
            Case 2
                cmb_Ora.Items.Clear()
                cmb_Time.Items.Clear()
                For A = 0 To 13 'Leggo le ore
                    X_Tmp = Trim(Str(A))
                    If X_Tmp.Length = 1 Then
                        X_Tmp = "0" + X_Tmp
                    End If
                    cmb_Ora.Items.Add(X_Tmp)
                Next
                For Y = 0 To 59 'Leggo i minuti
                    X_Tmp = Trim(Str(Y))
                    If X_Tmp.Length = 1 Then
                        X_Tmp = "0" + X_Tmp
                    End If
                    cmb_Time.Items.Add(X_Tmp)
                Next
            Case 3
                cmb_Ora.Items.Clear()
                cmb_Time.Items.Clear()
                For A = 0 To 23 'Leggo le ore
                    X_Tmp = Trim(Str(A))
                    If X_Tmp.Length = 1 Then
                        X_Tmp = "0" + X_Tmp
                    End If
                    cmb_Ora.Items.Add(X_Tmp)
                Next
                For Y = 0 To 59 'Leggo i minuti
                    X_Tmp = Trim(Str(Y))
                    If X_Tmp.Length = 1 Then
                        X_Tmp = "0" + X_Tmp
                    End If
                    cmb_Time.Items.Add(X_Tmp)
                Next
        End Select
        ' CStr adds no leading space, so a single digit is padded to match the list items, e.g.
        ' X_Ora = 9 becomes "09". An hour outside the chosen range is still written as text but
        ' matches no item.
        Xh = CStr(X_Minut)
        If Len(Trim(Xh)) = 1 Then
            Xh = "0" + Xh
        End If
        cmb_Time.Text = Xh
        X_Ln = CStr(X_Ora)
        If Len(Trim(X_Ln)) = 1 Then
            X_Ln = "0" + X_Ln
        End If

        cmb_Ora.Text = X_Ln

    End Sub

    ''' <summary>
    ''' Loads the result of sSQL(0) into the "MyTable" table, binds its DefaultView to dgv_Log and
    ''' styles columns by position. The query must return at least 18 columns in this order, or
    ''' Columns(n) throws.
    ''' </summary>
    Private Sub Show_Data()
        Crea_sSQL(0)
        X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)

        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet
        myDA.Fill(myDataSet, "MyTable")

        dgv_Log.RowTemplate.Height = 20
        dgv_Log.DataSource = myDataSet.Tables("MyTable").DefaultView
        ' Freezing column 3 keeps columns 0–3 in view while the rest scroll horizontally.
        dgv_Log.Columns(3).Frozen = True
        With dgv_Log
            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

            .Columns(0).HeaderText = "P.i"
            .Columns(0).Width = 35
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.ForeColor = Color.Red

            .Columns(1).HeaderText = "P.r"
            .Columns(1).Width = 35
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.ForeColor = Color.Blue


            .Columns(2).HeaderText = "Call"
            .Columns(2).Width = 70
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(3).HeaderText = "Operatore"
            .Columns(3).Width = 85
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(4).HeaderText = "Gen"
            .Columns(4).Width = 35
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(5).HeaderText = "Pv C"
            .Columns(5).Width = 50
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(6).HeaderText = "Re C"
            .Columns(6).Width = 50
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "Country"
            .Columns(7).Width = 100
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(8).HeaderText = "Rst"
            .Columns(8).Width = 40
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "Mode"
            .Columns(9).Width = 40
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(10).HeaderText = "Band"
            .Columns(10).Width = 40
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(11).HeaderText = "Date"
            .Columns(11).Width = 70
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(12).HeaderText = "Time"
            .Columns(12).Width = 70
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(13).HeaderText = "An"
            .Columns(13).Width = 40
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(14).HeaderText = "D.An"
            .Columns(14).Width = 70
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(15).HeaderText = "Mod."
            .Columns(15).Width = 70
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(16).HeaderText = "P20"
            .Columns(16).Width = 40
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(17).HeaderText = "Id"
            .Columns(17).Width = 40
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
        X_Con_Ita.Close()
        ' Making the last row current scrolls the grid to the newest entry. The selection is then
        ' cleared so no row stays highlighted.
        If dgv_Log.Rows.Count > 0 Then
            dgv_Log.CurrentCell = dgv_Log(0, dgv_Log.RowCount - 1)
            dgv_Log.CurrentRow.Selected = True
            dgv_Log.ClearSelection()
        End If
        Colora_Dgv_Log()
    End Sub

    ''' <summary>
    ''' Colours rows by flag columns: column 16 "Y" gives cyan and column 13 "Y" gives yellow.
    ''' </summary>
    Sub Colora_Dgv_Log()
        For I As Integer = 0 To dgv_Log.RowCount - 1

            ' Column 13 is tested second, so a row with both flags ends up yellow. A DBNull cell
            ' reads as "" and keeps the default colour.
            If dgv_Log.Item(16, I).Value.ToString = "Y" Then dgv_Log.Rows(I).DefaultCellStyle.BackColor = Color.Cyan
            If dgv_Log.Item(13, I).Value.ToString = "Y" Then dgv_Log.Rows(I).DefaultCellStyle.BackColor = Color.Yellow
        Next
    End Sub

    ''' <summary>
    ''' Runs the insert in sSQL(2).
    ''' </summary>
    Private Sub Salva_Qso()

        Crea_sSQL(2)
        Try
            X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)
            If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
            X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()
        Catch ex As Exception
            X_Con_Ita.Close()
            MsgBox("Errore nel salvataggio- Controlla ed eventualmente Inserisci nuovamente il Qso")
            btn_Clear.PerformClick()
            Exit Sub
        End Try

        ' After a successful insert the running number goes up by one and is shown again. DoEvents
        ' lets the label repaint at once.
        X_Log_Prog = X_Log_Prog + 1
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs sSQL(6) with no error handling, then recalculates the score through Calcolo_Score and
    ''' calls Agg_Db_Use.
    ''' </summary>
    Private Sub Salva_Ann_Qso()

        Crea_sSQL(6)
        X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()


        ' The running number is reset from the grid's current row count rather than incremented;
        ' an empty grid gives 1. The grid is not reloaded here.
        X_Log_Prog = dgv_Log.RowCount
        If X_Log_Prog = 0 Then X_Log_Prog = 1
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))

        Calcolo_Score()
        Agg_Db_Use()
    End Sub

    ''' <summary>
    ''' Sets X_Error to False when X_Qso_S(4) is "TI", when X_Qso_S(15) is "Y", or when the prefix
    ''' number is 1, 15, 36, 138 or 165, and to True otherwise.
    ''' </summary>
    Sub Control_Abil()
        Dim X_Prefix As Integer = 0
        X_Error = True
        ' The prefix is converted to Integer before the early exits, so a non-numeric txt_Prefix
        ' throws even when the "TI" check would have passed.
        If X_Stroke = True Then
            X_Prefix = X_Rice_St
        Else
            X_Prefix = txt_Prefix.Text
        End If

        If X_Qso_S(4) = "TI" Then
            X_Error = False : Exit Sub
        End If
        If X_Qso_S(15) = "Y" Then
            X_Error = False : Exit Sub
        End If

        Select Case X_Prefix
            Case 1, 15, 36, 138, 165

                X_Error = False : Exit Sub

        End Select
        X_Error = True

    End Sub

    ''' <summary>
    ''' Reads the X_Pventi count from sSQL(14); 20 or more sets X_P20_Stop. With no rows X_V20 stays
    ''' 0 and the flag is False. Controllo_News adds X_Punt_C1(4) only while X_P20_Stop is False.
    ''' </summary>
    Sub Conta_P20()
        Dim X_V20 As Integer

        Crea_sSQL(14)
        X_Cmd = New SqlCeCommand(sSQL(14), X_Con_Ita)

        Dim X_R As SqlCeDataReader
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_R = X_Cmd.ExecuteReader()
        Do While X_R.Read
            X_V20 = CInt(X_R("X_Pventi").ToString)
        Loop
        X_R.Close()
        X_Con_Ita.Close()

        If X_V20 >= 20 Then
            X_P20_Stop = True
        Else
            X_P20_Stop = False
        End If
    End Sub

    Private Sub Controllo_User()
        Dim X_R As SqlCeDataReader
        ' Slot 0 is never used; slots 1–3 take CALL_M0–CALL_M2 from the last row read. With no
        ' rows they stay Nothing, and VB's = treats Nothing as "", so an empty X_Rice_New then
        ' gives error 1.
        Dim X_User_Dbg(3) As String
        X_Err_Num = 0
        X_Error = False

        Crea_sSQL(19)
        X_Cmd = New SqlCeCommand(sSQL(19), X_Con_Ita)

        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_R = X_Cmd.ExecuteReader()
        Do While X_R.Read
            X_User_Dbg(1) = X_R("CALL_M0").ToString
            X_User_Dbg(2) = X_R("CALL_M1").ToString
            X_User_Dbg(3) = X_R("CALL_M2").ToString

        Loop
        X_R.Close()
        X_Con_Ita.Close()

        ' The checks run in this order: a match with CALL_M0 gives error 1, a match with CALL_M1
        ' gives error 2, and CALL_M2 gives error 3.
        If X_User_Dbg(1) = X_Rice_New Then
            X_Error = True
            X_Err_Num = 1
        ElseIf X_Rice_New = X_User_Dbg(2) Then
            X_Error = True
            X_Err_Num = 2
        ElseIf X_Rice_New = X_User_Dbg(3) Then
            X_Error = True
            X_Err_Num = 3
        Else

        End If

    End Sub
    ''' <summary>
    ''' Reads the country name, X_Qso_S(26)–(28) and PREF_DEL from the X_Con_Dbg database. The last
    ''' row wins, and with no rows those X_Qso_S slots keep their old values.
    ''' </summary>
    Private Sub Legge_Country_S()
        Dim X_P As String = "N"
        Dim X_R As SqlCeDataReader

        X_Country_Del = False

        Crea_sSQL(5)
        X_Error = True
        X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        X_R = X_Cmd.ExecuteReader()
        Do While X_R.Read
            X_Qso_S(6) = X_R("COUNTRY_NAME").ToString
            X_Qso_S(26) = X_R("CQ_ZON_DEF").ToString
            X_Qso_S(27) = X_R("CONT_AT").ToString
            X_Qso_S(28) = X_R("DESC_CON").ToString
            X_P = X_R("PREF_DEL").ToString
        Loop
        X_R.Close()
        ' X_Country_Del is cleared at the start and set only when the last PREF_DEL read is "Y";
        ' no rows leaves it False.
        If X_P = "Y" Then X_Country_Del = True
        X_Con_Dbg.Close()

    End Sub
    ''' <summary>
    ''' A zero count from each query marks the province or the country as new: a new province adds
    ''' X_Punt_C1(3) to X_Point_Qso, a new country X_Punt_C1(5). An early contact adds X_Punt_C1(4).
    ''' </summary>
    Private Sub Controllo_News()
        ' Both counts start at 0, so a query that returns no rows also counts as new and earns the
        ' points.
        Dim X_Pr As Integer = 0
        Dim X_Co As Integer = 0
        Dim X_R As SqlCeDataReader
        '(A.0 Controllo Provincia
        Crea_sSQL(9)
        X_Cmd = New SqlCeCommand(sSQL(9), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_R = X_Cmd.ExecuteReader()
        Do While X_R.Read
            X_Pr = CInt(X_R("X_Prov").ToString)
        Loop
        X_R.Close()

        X_Con_Ita.Close()
        If X_Pr = 0 Then
            tst_New_Pv_P.BackColor = Color.Red
            X_Point_Qso = X_Point_Qso + X_Punt_C1(3)
        Else
            tst_New_Pv_P.BackColor = Color.DarkGray
        End If


        X_Con_Ita.Close()


        Crea_sSQL(12)
        X_Cmd = New SqlCeCommand(sSQL(12), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_R = X_Cmd.ExecuteReader()
        Do While X_R.Read
            X_Co = CInt(X_R("X_Cou").ToString)
        Loop
        X_R.Close()

        X_Con_Ita.Close()
        If X_Co = 0 Then
            tst_New_Cou_P.BackColor = Color.Red
            X_Point_Qso = X_Point_Qso + X_Punt_C1(5)
        Else
            tst_New_Cou_P.BackColor = Color.DarkGray
        End If

        ' X_Qso_S(9) is the PRIMI_20_ITA value that legge_Dir reads. The bonus depends on
        ' X_P20_Stop, which Conta_P20 sets. Only this branch changes tst_New_P20.
        If X_Qso_S(9) = "Y" And X_P20_Stop = False Then
            tst_New_P20.BackColor = Color.Red
            X_Point_Qso = X_Point_Qso + X_Punt_C1(4)
        End If
    End Sub
    ''' <summary>
    ''' Reads PREF_DEL for a prefix and sets X_Country_Del from the last row.
    ''' </summary>
    Private Sub Controllo_Country(X_Sc As Integer)
        Dim X_Pref As String = ""
        Crea_sSQL(7)


        ' X_Sc 1 looks up X_Rice_St and 2 looks up X_Rice_Cou. Both append the same "PREFIX =
        ' @PREFIX" text. Any other value runs sSQL(7) as Crea_sSQL built it, with no parameter
        ' added.
        Select Case X_Sc
            Case 1
                sSQL(7) = sSQL(7) + "PREFIX = @PREFIX"
                X_Pref = X_Rice_St

            Case 2
                sSQL(7) = sSQL(7) + "PREFIX = @PREFIX"
                X_Pref = X_Rice_Cou

        End Select

        Dim X_P As String = "N"
        X_Country_Del = False
        X_Cmd = New SqlCeCommand(sSQL(7), X_Con_Dbg)
        If X_Sc = 1 Or X_Sc = 2 Then X_Cmd.Parameters.AddWithValue("@PREFIX", X_Pref)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        Dim X_R As SqlCeDataReader = X_Cmd.ExecuteReader()
        Do While X_R.Read
            X_P = X_R("PREF_DEL").ToString

        Loop
        X_R.Close()
        X_Con_Dbg.Close()
        If X_P = "Y" Then X_Country_Del = True

    End Sub

    ''' <summary>
    ''' e.g. "5" and "9" give "59", which Assegna_Insert later stores in X_Log_S(16) through lbl_Rs.
    ''' </summary>
    Private Sub Legge_Rs()

        lbl_Rs.Text = cmb_R.Text & cmb_S.Text
    End Sub

    ''' <summary>
    ''' Reads a call's directory record and operator data into X_Qso_S and X_Qso_N from the
    ''' X_Con_Dbg database. Assegna_dati, Control_Abil and Controllo_News later read these slots.
    ''' </summary>
    Private Sub legge_Dir()
        ': Legge l'Anagrafica del Nominativo e i dati operatore

        Crea_sSQL(1)
        X_Error = True

        X_Cmd = New SqlCeCommand(sSQL(1), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim X_R As SqlCeDataReader = X_Cmd.ExecuteReader()
        Do While X_R.Read
            X_Qso_S(0) = X_R("CALL").ToString
            X_Qso_S(1) = X_R("CLUB").ToString
            X_Qso_N(0) = CInt(X_R("PREFIX").ToString)
            X_Qso_N(1) = CInt(X_R("UNIT").ToString)
            X_Qso_S(2) = X_R("OPER").ToString
            X_Qso_S(3) = X_R("M_F").ToString
            X_Qso_S(4) = X_R("PROV_RTX_SIG_IT").ToString
            X_Qso_S(5) = X_R("REG_RTX_SIG_IT").ToString
            X_Qso_S(6) = X_R("COUNTRY_RTX_IT").ToString
            X_Qso_S(7) = X_R("ABIL_ITA").ToString
            X_Qso_S(8) = X_R("ABIL_SOSPESA").ToString
            X_Qso_S(9) = X_R("PRIMI_20_ITA").ToString
            X_Qso_S(15) = X_R("ITA_ESTERO").ToString
            ' X_Error turns False only when at least one row is read, so a call with no record
            ' leaves it True. With several rows the last one wins. An empty PREFIX or UNIT makes
            ' CInt throw.
            X_Error = False

        Loop
        X_R.Close()

        X_Con_Dbg.Close()

    End Sub

End Class
