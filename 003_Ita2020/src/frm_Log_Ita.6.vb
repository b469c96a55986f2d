' Partial form code for a contest log. It loads the time and signal-report pick lists, checks a
' received contact against setup and reference data read through X_Con_Dbg, scores it against the
' log read through X_Con_Ita, saves it and redisplays the log grid. Every query takes the same
' path: Crea_sSQL(n) fills sSQL(n), a new command is built on one of the two connections, the
' connection is opened if closed, and it is closed again once the read or execute is done. Results
' move through shared form-level state rather than return values: X_Error and X_Err_Num carry
' check outcomes, X_Qso_S and X_Qso_N hold the user and contact fields, X_Point_Qso collects
' points and X_Log_Prog counts logged contacts. Conta_P20 sets X_P20_Stop, and Controllo_News
' reads it when deciding the P20 bonus.
Option Explicit On

Imports System.Data
Imports Ita_String

Imports System.Data.SqlServerCe

Imports Flag_World
Imports Ionic.Zip
Imports System.Security.Cryptography

Partial Public Class frm_Log_Ita
    Inherits System.Windows.Forms.Form

#Region "Attribute"
    ''' <summary>
    ''' Fills the pick lists with their starting items and default text. The hour list runs 00 to
    ''' 23, the minute list 00 to 59, R runs 5 down to 1, and S runs 9 down to 0 and then the 9+
    ''' levels.
    ''' </summary>
    Private Sub Carica_Cmb()

        'Write the Values in List
        Dim i As Integer

        Dim X_Txt As String
        Dim X_Len As Boolean

        ' Only the hour and minute lists are emptied first; the date, mode, R and S lists are
        ' appended to, so each call adds their items again.
        cmb_Ora.Items.Clear()
        cmb_Time.Items.Clear()


        For i = 0 To 23
            ' Str puts a leading space for the sign, so Str(7) gives " 7" and Trim gives "7". The
            ' one-character check then adds the zero to make "07", while 12 stays "12".
            X_Txt = Trim(Str(i))
            X_Len = (X_Txt.Length = 1)

            If X_Len = True Then
                X_Txt = "0" & X_Txt
            End If

            cmb_Ora.Items.Add(X_Txt)

        Next

        For i = 0 To 59
            X_Txt = Trim(Str(i))
            X_Len = (X_Txt.Length = 1)
            If X_Len = True Then
                X_Txt = "0" & X_Txt
            End If
            cmb_Time.Items.Add(X_Txt)
        Next

        cmb_Date.Items.Add(X_Date_I(0))
        cmb_Date.Items.Add(X_Date_I(1))
        ' The placeholder text is not one of the items, so it shows until a date is picked.
        cmb_Date.Text = "Select Date"
        cmb_Ora.Text = "00"
        cmb_Time.Text = "00"

        cmb_Mode.Items.Add("Ssb")
        cmb_Mode.Items.Add("AM")
        cmb_Mode.Items.Add("FM")
        cmb_Mode.Text = "Ssb"

        ' Both reports default to their first item, so Legge_Rs gives "59" until the user changes
        ' either list.
        cmb_R.Items.Add("5")
        cmb_R.Items.Add("4")
        cmb_R.Items.Add("3")
        cmb_R.Items.Add("2")
        cmb_R.Items.Add("1")
        cmb_R.Text = "5"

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
    ''' Rebuilds the hour and minute lists for the chosen date. X_Sc 1 offers hours 13 to 23, 2
    ''' offers 0 to 13 and 3 offers 0 to 23, with minutes 00 to 59 in each case. Any other value
    ''' leaves both lists as they were but still sets the preselection below.
    ''' </summary>
    Private Sub Carica_Cmb_Date(ByVal X_Sc As Integer)

        'Gestisce gli orari da presentare quando si cambia la data del DX


        Dim i As Integer
        Dim X_Txt As String
        Dim X_Len As Boolean

        Select Case X_Sc
            Case 1

                'Write the Values in List for Sunday
                cmb_Ora.Items.Clear()
                cmb_Time.Items.Clear()

                For i = 13 To 23
                    X_Txt = Trim(Str(i))
                    X_Len = (X_Txt.Length = 1)
                    If X_Len = True Then
                        X_Txt = "0" & X_Txt
                    End If
                    cmb_Ora.Items.Add(X_Txt)
                Next
                For i = 0 To 59
                    X_Txt = Trim(Str(i))
                    X_Len = (X_Txt.Length = 1)
                    If X_Len = True Then
                        X_Txt = "0" & X_Txt
                    End If
                    cmb_Time.Items.Add(X_Txt)
                Next

            Case 2

                'Write the Values in List for Saturday
                cmb_Ora.Items.Clear()
                cmb_Time.Items.Clear()

                For i = 0 To 13
                    X_Txt = Trim(Str(i))
                    X_Len = (X_Txt.Length = 1)
                    If X_Len = True Then
                        X_Txt = "0" & X_Txt
                    End If
                    cmb_Ora.Items.Add(X_Txt)
                Next
                For i = 0 To 59
                    X_Txt = Trim(Str(i))
                    X_Len = (X_Txt.Length = 1)
                    If X_Len = True Then
                        X_Txt = "0" & X_Txt
                    End If
                    cmb_Time.Items.Add(X_Txt)
                Next

            Case 3

                'Write the Values in List for Friday
                cmb_Ora.Items.Clear()
                cmb_Time.Items.Clear()

                For i = 0 To 23
                    X_Txt = Trim(Str(i))
                    X_Len = (X_Txt.Length = 1)
                    If X_Len = True Then
                        X_Txt = "0" & X_Txt
                    End If
                    cmb_Ora.Items.Add(X_Txt)

                Next

                For i = 0 To 59
                    X_Txt = Trim(Str(i))
                    X_Len = (X_Txt.Length = 1)
                    If X_Len = True Then
                        X_Txt = "0" & X_Txt
                    End If
                    cmb_Time.Items.Add(X_Txt)

                Next

        End Select


        ' X_Minut and X_Ora are padded the same way, so 5 becomes "05". They are written as Text
        ' even when that hour is outside the range just loaded, for example 09 after X_Sc 1.
        X_Txt = CStr(X_Minut)
        X_Len = (Len(Trim(X_Txt)) = 1)
        If X_Len = True Then
            X_Txt = "0" & X_Txt
        End If

        cmb_Time.Text = X_Txt

        X_Txt = CStr(X_Ora)
        X_Len = (Len(Trim(X_Txt)) = 1)
        If X_Len = True Then
            X_Txt = "0" & X_Txt
        End If

        cmb_Ora.Text = X_Txt

    End Sub

#End Region

    ''' <summary>
    ''' Decides whether the contact is allowed and leaves the result in X_Error, where True means
    ''' rejected. The prefix number comes from X_Rice_St when X_Stroke is set, otherwise from
    ''' txt_Prefix. CInt runs before either early exit, so non-numeric text raises an exception even
    ''' in a case that would be accepted.
    ''' </summary>
    Public Sub Control_Abil()

        Dim X_Pref_N As Integer = 0

        X_Error = True

        If X_Stroke Then
            X_Pref_N = CInt(X_Rice_St)
        Else

            X_Pref_N = CInt(txt_Prefix.Text)

        End If
        ' A province of TI, or the ITA_ESTERO flag "Y" loaded by legge_Dir, accepts the contact
        ' regardless of prefix.
        If X_Qso_S(4) = "TI" Then
            X_Error = False
            Exit Sub
        End If
        If X_Qso_S(15) = "Y" Then
            X_Error = False
            Exit Sub
        End If

        ' Otherwise only prefix numbers 1, 15, 36, 138 and 165 clear the error; for example 36
        ' gives X_Error False and 37 gives True.
        Select Case X_Pref_N

            Case 1, 15, 36, 138, 165

                X_Error = False
            Case Else

                X_Error = True

        End Select

    End Sub

    ''' <summary>
    ''' Checks the received fields in order and stops at the first failure, setting X_Err_Num. Code
    ''' 1 means an empty progressive; 2 or 3 means a label shorter than two characters; 4 means no
    ''' row from the sSQL(3) query; 5 means the REG_SIG read does not equal the trimmed lbl_Reg_Col.
    ''' </summary>
    Private Sub Controllo_Errori()

        X_Err_Num = 0
        X_Error = False

        Dim X_Con As SqlCeDataReader
        Dim X_Sigla As String

        If txt_Prog_R.TextLength < 1 Then

            X_Err_Num = 1
            X_Error = True
            Exit Sub

        End If
        If Trim(Len(lbl_Oper_L.Text)) < 2 Then
            X_Err_Num = 2
            X_Error = True
            Exit Sub
        End If

        If Trim(Len(lbl_Pv_Col.Text)) < 2 Then
            X_Err_Num = 3
            X_Error = True
            Exit Sub
        End If

        Crea_sSQL(3)           'Crea la stringa SQL Input

        X_Error = True
        ' The command is built from the text Crea_sSQL(3) has just placed in sSQL(3), so that call
        ' must come first.
        X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Dbg)       'mysqlCMD è il comando da mandare al DB

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        X_Con = X_Cmd.ExecuteReader

        ' Code 4 is preset and is cleared only when the reader returns a row; with several rows
        ' the last REG_SIG is the one compared.
        X_Err_Num = 4
        X_Error = True
        X_Sigla = ""

        While X_Con.Read

            X_Error = False
            X_Err_Num = 0
            X_Sigla = X_Con.Item("REG_SIG").ToString()

        End While
        X_Con.Close()

        X_Con_Dbg.Close()


        ' This check also runs after code 4. With no row X_Sigla is empty, so unless lbl_Reg_Col
        ' trims to empty the code becomes 5; a label of "AB" reports 5, not 4.
        If Not X_Sigla = Trim(lbl_Reg_Col.Text) Then
            X_Err_Num = 5
            X_Error = True
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Scores the contact by adding weights from X_Punt_C1 to X_Point_Qso and colours three
    ''' indicators: province from sSQL(9), country from sSQL(12), then the P20 bonus. X_Point_Qso is
    ''' only added to here, so whatever value it holds before the call carries into the total.
    ''' </summary>
    Private Sub Controllo_News()

        Dim X_Con As SqlCeDataReader
        Dim X_Con1 As SqlCeDataReader

        Dim X_Record_Prov As Integer = 0            'Valore letturo dal DB
        Dim X_Record_Count As Integer               'Valore letturo dal DB


        X_Record_Count = 0


        Crea_sSQL(9)           'Crea la stringa SQL Input

        X_Cmd = New SqlCeCommand(sSQL(9), X_Con_Ita)       'mysqlCMD è il comando da mandare al DB

        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()

        X_Con = X_Cmd.ExecuteReader

        ' Only the last row's X_Prov is kept. With no row the count stays 0 and the province is
        ' treated as new.
        While X_Con.Read

            X_Record_Prov = CInt(X_Con.Item("X_Prov").ToString())

        End While
        X_Con.Close()

        X_Con_Ita.Close()

        ' Worked case: if the province count and the country count are both 0, X_Point_Qso grows
        ' by X_Punt_C1(3) plus X_Punt_C1(5). It also grows by X_Punt_C1(4) when the P20 rule below
        ' applies.
        If X_Record_Prov = 0 Then

            'Possibile Prov Attiva la variabile Colore e l'Asseggna
            ' New Prov

            tst_New_Pv_P.BackColor = Color.Red

            'Conteggio Punteggio Log

            X_Point_Qso = X_Point_Qso + X_Punt_C1(3)

        Else

            'Possibile Prov Uncolor and Errase

            tst_New_Pv_P.BackColor = Color.DarkGray

        End If

        X_Con_Ita.Close()

        'Possibile New Country

        Crea_sSQL(12)           'Crea la stringa SQL Input

        X_Cmd = New SqlCeCommand(sSQL(12), X_Con_Ita)       'mysqlCMD è il comando da mandare al DB

        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()

        X_Con1 = X_Cmd.ExecuteReader

        While X_Con1.Read

            ' A count of 0 for this country means it is new. It scores X_Punt_C1(5), the
            ' new-country weight.
            X_Record_Count = CInt(X_Con1.Item("X_Cou").ToString())

        End While
        X_Con1.Close()

        X_Con_Ita.Close()

        ' X_Record_Count starts at 0, so an empty result also counts as a new country.
        If X_Record_Count = 0 Then

            'Possibile Country Attiva la variabile Colore e l'Asseggna
            ' New Country

            tst_New_Cou_P.BackColor = Color.Red

            'Conteggio Punteggio Log

            X_Point_Qso = X_Point_Qso + X_Punt_C1(5)

        Else

            'Possibile Country Uncolor and Errase

            tst_New_Cou_P.BackColor = Color.DarkGray

        End If

        ' X_P20_Stop is whatever Conta_P20 last set, and once it is True no P20 points are added.
        ' This method only turns tst_New_P20 red and never sets it back to gray.
        If X_Qso_S(9) = "Y" And Not X_P20_Stop Then

            'Possibile P20

            tst_New_P20.BackColor = Color.Red

            'Conteggio Punteggio Log

            X_Point_Qso = X_Point_Qso + X_Punt_C1(4)

        End If

    End Sub

    ''' <summary>
    ''' Reads the X_Pventi count from sSQL(14) and sets X_P20_Stop once it reaches 20, so 19 leaves
    ''' it False and 20 sets it True. X_Record_Pventi defaults to 0, so no row means False.
    ''' </summary>
    Public Sub Conta_P20()

        Dim X_Con As SqlCeDataReader
        Dim X_Record_Pventi As Integer

        'Legge i Possibili Prov attive

        Crea_sSQL(14)           'Crea la stringa SQL Input
        X_Cmd = New SqlCeCommand(sSQL(14), X_Con_Ita)       'mysqlCMD è il comando da mandare al DB

        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()

        X_Con = X_Cmd.ExecuteReader

        While X_Con.Read

            X_Record_Pventi = CInt(X_Con.Item("X_Pventi").ToString())

        End While
        X_Con.Close()

        X_Con_Ita.Close()

        If X_Record_Pventi >= 20 Then

            X_P20_Stop = True

        Else

            X_P20_Stop = False

        End If

    End Sub

    ''' <summary>
    ''' Rejects a received call equal to the user's own call (code 1), to X_Mult(1) (code 2) or to
    ''' X_Mult(2) (code 3). The first match ends the check.
    ''' </summary>
    Private Sub Controllo_User()

        Dim X_Controllore As String = ""

        X_Err_Num = 0
        X_Error = False

        If X_Rice_New = X_Call_Use Then
            X_Error = True
            X_Err_Num = 1
            Exit Sub

        End If

        If X_Rice_New = X_Mult(1) Then
            X_Error = True
            X_Err_Num = 2
            Exit Sub

        End If

        If X_Rice_New = X_Mult(2) Then
            X_Error = True
            X_Err_Num = 3
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Looks up the current prefix through sSQL(5) and writes COUNTRY_NAME, CQ_ZON_DEF, CONT_AT and
    ''' DESC_CON into X_Qso_S slots 6 and 26 to 28, with the last row winning. With no row those
    ''' slots keep their earlier values, and X_Country_Del becomes True only when PREF_DEL is "Y".
    ''' </summary>
    Private Sub Legge_Country_S()

        'Cerca il Nome del Country assegnato al Prefisso.

        Dim X_Cou As SqlCeDataReader
        Dim X_State As String = "N"

        X_Country_Del = False

        Crea_sSQL(5)           'Crea la stringa SQL Input

        X_Error = True
        X_Cmd = New SqlCeCommand(sSQL(5), X_Con_Dbg)       'mysqlCMD è il comando da mandare al DB

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        X_Cou = X_Cmd.ExecuteReader

        While X_Cou.Read

            X_Qso_S(6) = X_Cou.Item("COUNTRY_NAME").ToString()
            X_Qso_S(26) = X_Cou.Item("CQ_ZON_DEF").ToString()
            X_Qso_S(27) = X_Cou.Item("CONT_AT").ToString()
            X_Qso_S(28) = X_Cou.Item("DESC_CON").ToString()

            X_State = X_Cou.Item("PREF_DEL").ToString()

        End While
        X_Cou.Close()

        If X_State = "Y" Then X_Country_Del = True

        X_Con_Dbg.Close()

    End Sub

    ''' <summary>
    ''' Sets X_Country_Del from PREF_DEL for one prefix. X_Sc 1 takes the value from X_Rice_St and 2
    ''' takes it from X_Rice_Cou; both are converted by CInt, which raises an exception on
    ''' non-numeric text.
    ''' </summary>
    Private Sub Controllo_Country(ByVal X_Sc As Integer)


        'Verifica se il Country sia attivo o Cancellato

        Dim X_Pref_Par As Object = Nothing

        Crea_sSQL(7)           'Crea la stringa SQL Input

        Select Case X_Sc

            Case 1

                ' The condition is appended to the base text from Crea_sSQL(7), and the value
                ' travels as the @PREFIX parameter instead of being joined into the text.
                sSQL(7) &= "PREFIX = @PREFIX"
                X_Pref_Par = CInt(X_Rice_St)

            Case 2

                sSQL(7) &= "PREFIX = @PREFIX"
                X_Pref_Par = CInt(X_Rice_Cou)

        End Select

        Dim X_Cou As SqlCeDataReader
        Dim X_State As String = "N"

        X_Country_Del = False

        X_Cmd = New SqlCeCommand(sSQL(7), X_Con_Dbg)       'mysqlCMD è il comando da mandare al DB
        ' For X_Sc other than 1 or 2 nothing is appended and no parameter is added, so the base
        ' statement runs unchanged.
        If X_Pref_Par IsNot Nothing Then X_Cmd.Parameters.AddWithValue("@PREFIX", X_Pref_Par)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        X_Cou = X_Cmd.ExecuteReader

        While X_Cou.Read

            X_State = X_Cou.Item("PREF_DEL").ToString()

        End While
        X_Cou.Close()

        X_Con_Dbg.Close()

        If X_State = "Y" Then X_Country_Del = True

    End Sub

    ''' <summary>
    ''' Loads the user's setup row from sSQL(1) into X_Qso_S and X_Qso_N. Control_Abil,
    ''' Controllo_Abilitazioni_Contest and Controllo_News later read these values. X_Error stays
    ''' True unless at least one row is read.
    ''' </summary>
    Private Sub legge_Dir()

        Crea_sSQL(1)           'Crea la stringa SQL Input

        X_Error = True
        X_Cmd = New SqlCeCommand(sSQL(1), X_Con_Dbg)       'mysqlCMD è il comando da mandare al DB

        Dim myReaderUte As SqlCeDataReader

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        myReaderUte = X_Cmd.ExecuteReader

        While myReaderUte.Read

            X_Qso_S(0) = myReaderUte.Item("CALL").ToString()                          'Call Use
            X_Qso_S(1) = myReaderUte.Item("CLUB").ToString()                          'Club Use

            ' PREFIX and UNIT go through ToString and CInt, so an empty or non-numeric value
            ' raises an exception here.
            X_Qso_N(0) = CInt((myReaderUte.Item("PREFIX").ToString()))                'prefisso Use
            X_Qso_N(1) = CInt((myReaderUte.Item("UNIT").ToString()))                  'Unit Use

            X_Qso_S(2) = myReaderUte.Item("OPER").ToString()                          'Operatore
            X_Qso_S(3) = myReaderUte.Item("M_F").ToString()                           'Male Female

            X_Qso_S(4) = myReaderUte.Item("PROV_RTX_SIG_IT").ToString()               'Prov Use
            X_Qso_S(5) = myReaderUte.Item("REG_RTX_SIG_IT").ToString()                'Reg Use
            X_Qso_S(6) = myReaderUte.Item("COUNTRY_RTX_IT").ToString()                'Country Use
            X_Qso_S(7) = myReaderUte.Item("ABIL_ITA").ToString()                      'Abil Use
            X_Qso_S(8) = myReaderUte.Item("ABIL_SOSPESA").ToString()                  'Abil Sospesa Use
            X_Qso_S(9) = myReaderUte.Item("PRIMI_20_ITA").ToString()                  'P20 Modific
            X_Qso_S(15) = myReaderUte.Item("ITA_ESTERO").ToString()                   'ItalianEstero

            X_Error = False

        End While
        myReaderUte.Close()

        X_Con_Dbg.Close()

    End Sub

    ''' <summary>
    ''' Builds the report by plain concatenation, so R "5" and S "9+10" give "59+10".
    ''' </summary>
    Private Sub Legge_Rs()

        'Legge i Valori Impostati sulle ComboBox

        lbl_Rs.Text = cmb_R.Text & cmb_S.Text

    End Sub

    ''' <summary>
    ''' Suspension is tested before enablement, so a row with ABIL_SOSPESA "Y" and ABIL_ITA "N"
    ''' yields code 1, not 2. Any ABIL_ITA value other than "N" passes.
    ''' </summary>
    Private Sub Controllo_Abilitazioni_Contest()

        'Verifica se il contest sia attivo o è sospeso

        X_Error = False
        X_Err_Num = 0

        If X_Qso_S(8) = "Y" Then            'Valore letto Abilitazione Temporanea

            X_Err_Num = 1
            X_Error = True

            Exit Sub

        End If

        If X_Qso_S(7) = "N" Then            'Valore letto Abilitazione

            X_Err_Num = 2
            X_Error = True

            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Reloads the whole log from sSQL(0) into a new DataSet and binds the grid to its default
    ''' view. Headers, widths and alignment are set by column position, so the query must return at
    ''' least 18 columns in this order. Colora_Dgv_Log relies on columns 13 and 16 of the same
    ''' layout.
    ''' </summary>
    Private Sub Show_Data()
        'Legge i Dati presenti nel Db Log

        Crea_sSQL(0)           'Crea la stringa SQL Input

        X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)

        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()

        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet()
        myDA.Fill(myDataSet, "MyTable")

        dgv_Log.RowTemplate.Height = 20
        dgv_Log.DataSource = myDataSet.Tables("MyTable").DefaultView

        ' Freezing column 3 keeps columns 0 to 3 in place when the grid scrolls sideways.
        dgv_Log.Columns(3).Frozen = True

        With dgv_Log

            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment =
                System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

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

            'Ultima Colonna
            .Columns(17).HeaderText = "Id"
            .Columns(17).Width = 40
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With

        X_Con_Ita.Close()

        ' The Count check avoids indexing row -1 on an empty log. Setting and then clearing the
        ' selection leaves the last row in view with no row highlighted.
        If dgv_Log.Rows.Count > 0 Then 'move the cell pointer to the very last row in the grid
            ' questa istruzione successiva dovrebbe rendere visibile l'ultima riga
            dgv_Log.CurrentCell = dgv_Log.Item(0, dgv_Log.RowCount - 1)
            'select the row...this isn't necessary but will give you a start for manipulating selected rows
            dgv_Log.CurrentRow.Selected = True
            'clear all other selected cells...again, this isn't necessary but will give you a start for manipulating selected cells
            dgv_Log.ClearSelection()

        End If
        ' Colouring runs after binding because it reads the cell values just loaded.
        Colora_Dgv_Log()

    End Sub

    ''' <summary>
    ''' Tints rows by flag: "Y" in column 16 gives cyan and "Y" in column 13 gives yellow. Both
    ''' checks run, so a row with both flags ends up yellow because the later assignment wins. A row
    ''' with neither flag keeps the colour it already had.
    ''' </summary>
    Public Sub Colora_Dgv_Log()

        'Assegna colore per ann spot per attenzione

        For X_Cel As Integer = 0 To dgv_Log.RowCount - 1

            If dgv_Log.Item(16, X_Cel).Value.ToString = "Y" Then

                dgv_Log.Rows(X_Cel).DefaultCellStyle.BackColor = Color.Cyan

            End If

            If dgv_Log.Item(13, X_Cel).Value.ToString = "Y" Then

                dgv_Log.Rows(X_Cel).DefaultCellStyle.BackColor = Color.Yellow

            End If


        Next

    End Sub

    ''' <summary>
    ''' Runs the sSQL(6) statement, then takes the progressive from the grid's current row count
    ''' instead of adding 1. It then calls Agg_Db_Use. The grid is not reloaded here, so the count
    ''' reflects whatever Show_Data last bound.
    ''' </summary>
    Private Sub Salva_Ann_Qso()

        'Salva il QSO nel Db Log

        Crea_sSQL(6)           'Crea la stringa SQL Input

        X_Cmd = New SqlCeCommand(sSQL(6), X_Con_Ita)                    'mysqlCMD è il comando da mandare al DB
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()


        X_Log_Prog = dgv_Log.RowCount
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))

        Agg_Db_Use()


    End Sub

    ''' <summary>
    ''' Saves the contact with sSQL(2). On any exception the connection is closed, the user is told
    ''' to check and re-enter the contact, and the form is cleared through btn_Clear. X_Log_Prog is
    ''' not advanced in that case; only a successful save adds 1, so 41 becomes 42.
    ''' </summary>
    Private Sub Salva_Qso()

        'Salva il QSO nel Db Log

        Crea_sSQL(2)           'Crea la stringa SQL Input

        Try

            X_Cmd = New SqlCeCommand(sSQL(2), X_Con_Ita)                    'mysqlCMD è il comando da mandare al DB
            If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
            X_Cmd.ExecuteNonQuery()
            X_Con_Ita.Close()

        Catch ex As Exception


            X_Con_Ita.Close()
            MsgBox("Errore nel salvataggio- Controlla ed eventualmente Inserisci nuovamente il Qso")
            btn_Clear.PerformClick()
            Exit Sub

        End Try


        X_Log_Prog = X_Log_Prog + 1
        lbl_Prog_I.Text = Trim(Str(X_Log_Prog))

        ' DoEvents lets the form repaint the new progressive before the caller continues.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Executes the sSQL(4) statement on the log connection. Salva_Ann_Qso calls it only after it
    ''' has set X_Log_Prog.
    ''' </summary>
    Private Sub Agg_Db_Use()

        'Aggiorna il Prg del Log

        Crea_sSQL(4)           'Crea la stringa SQL Input

        X_Cmd = New SqlCeCommand(sSQL(4), X_Con_Ita)                    'mysqlCMD è il comando da mandare al DB
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        X_Cmd.ExecuteNonQuery()
        X_Con_Ita.Close()

    End Sub

    ''' <summary>
    ''' Opens the volume form modally, so this form waits until that form closes.
    ''' </summary>
    Private Sub ControlloVolumeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControlloVolumeToolStripMenuItem.Click

        My.Forms.frm_Volume.ShowDialog()

    End Sub

    ''' <summary>
    ''' Form_Stato's return value only chooses between two ways of leaving, so the call itself is
    ''' the handler's only effect. It carries no Handles clause.
    ''' </summary>
    Private Sub ItalianiEsteroToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If Form_Stato("frm_Situa_Ie") Then Exit Sub

    End Sub

    ''' <summary>
    ''' Every typed key is replaced by Chr(0), which cancels it, so the mode can change only by
    ''' picking an item from the list.
    ''' </summary>
    Private Sub cmb_Mode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Mode.KeyPress

        e.KeyChar = UCase(e.KeyChar)
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' Picking a mode swaps the list for a label that shows the choice.
    ''' </summary>
    Private Sub cmb_Mode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Mode.SelectedIndexChanged

        lbl_Mode.Text = cmb_Mode.Text
        lbl_Mode.Visible = True
        cmb_Mode.Visible = False

    End Sub
End Class
