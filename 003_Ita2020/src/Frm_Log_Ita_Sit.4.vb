' Fills this form's score labels and data grids from SQL Server Compact queries. Each step builds
' its text with Crea_sSQL(n), runs sSQL(n) through the shared X_Cmd on X_Con_Ita or X_Con_Dbg,
' opens the connection only if it is closed, and closes it once the results are read.
' Calcolo_Score counts items in five categories and multiplies each count by its weight in
' X_Punt_C1. It then adds the totals back up from the labels and sends the score to frm_Log_Ita,
' this form and mod_Variabili. The grid loaders bind a new DataSet to a DataGridView and style its
' columns; Colora_grid highlights dgv_P20 rows whose call also appears in dgv_P20_C, so it needs
' both grids loaded first.
#Region "Imports"
Imports System.Data.SqlServerCe

#End Region

Partial Public Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every grid loader below overwrites both fields with new instances, so they hold only the
    ''' query loaded last; each grid already loaded keeps its own DataView through its DataSource.
    ''' </summary>
    Private myDA As SqlCeDataAdapter
    Private myDataSet As DataSet

    ''' <summary>
    ''' Each category block resets X_N1, reads a count, and writes it to lbl_Qn k and count times
    ''' X_Punt_C1(k) to lbl_Tn k; for example 7 items with weight 2 show 7 and 14. The final sum
    ''' reads those label texts back, so the lbl_Tn labels carry the totals between steps.
    ''' </summary>
    Public Sub Calcolo_Score()
        '*** Carica Punteggio Qsl_C ***
        Dim X_Qs As SqlCeDataReader
        Dim X_N1 As Integer = 0
        ' Crea_sSQL(n) is called before sSQL(n) is read, and every query in this file follows that
        ' order.
        Crea_sSQL(22)
        X_Cmd = New SqlCeCommand(sSQL(22), X_Con_Ita)
        ' The previous block always closes the connection, so in practice each block reopens it
        ' here.
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        X_Qs = X_Cmd.ExecuteReader()
        ' The loop keeps only the last row's X_Tot; with no rows X_N1 stays 0. X_Tot must be
        ' numeric text for CInt.
        While X_Qs.Read
            X_N1 = CInt(X_Qs.Item("X_Tot").ToString)
        End While
        X_Qs.Close()
        X_Cmd.Dispose()
        X_Con_Ita.Close()

        ' Str puts a leading space before a non-negative number and Trim removes it, so Str(5) = "
        ' 5" becomes "5".
        lbl_Qn1.Text = Trim(Str(X_N1))
        lbl_Tn1.Text = Trim(Str(X_Punt_C1(1) * X_N1))


        '**** Carica Punteggio Phon_C *************
        Dim X_P1 As SqlCeDataReader
        ' The reset makes an empty result show 0 instead of the previous category's count.
        X_N1 = 0
        Crea_sSQL(23)
        X_Cmd = New SqlCeCommand(sSQL(23), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        X_P1 = X_Cmd.ExecuteReader()
        While X_P1.Read
            X_N1 = CInt(X_P1.Item("X_Tot").ToString)
        End While
        X_P1.Close()
        X_Cmd.Dispose()
        X_Con_Ita.Close()


        lbl_Qn2.Text = Trim(Str(X_N1))
        lbl_Tn2.Text = Trim(Str(X_Punt_C1(2) * X_N1))


        '**** Carica Punteggio New_C *************
        Dim X_P2 As SqlCeDataReader
        Dim X_P3 As SqlCeDataReader
        Dim X_N2 As Integer = 0
        X_N1 = 0

        Crea_sSQL(24)
        X_Cmd = New SqlCeCommand(sSQL(24), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        ' Only the last row's X_Np reaches lbl_An; with no rows the label keeps its earlier text.
        X_P2 = X_Cmd.ExecuteReader()
        While X_P2.Read
            lbl_An.Text = X_P2.Item("X_Np").ToString
        End While
        X_P2.Close()
        X_Cmd.Dispose()
        X_Con_Ita.Close()

        X_N1 = 0

        Crea_sSQL(28)
        X_Cmd = New SqlCeCommand(sSQL(28), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        ' Query 28 is measured by its number of rows, not by a total column, and the count feeds
        ' slot 5 of X_Punt_C1.
        X_P3 = X_Cmd.ExecuteReader()
        While X_P3.Read
            X_N1 = X_N1 + 1
        End While
        X_P3.Close()
        X_Cmd.Dispose()
        X_Con_Ita.Close()

        lbl_Qn5.Text = Trim(Str(X_N1))
        lbl_Tn5.Text = Trim(Str(X_Punt_C1(5) * X_N1))


        '************************************************
        Dim X_P5 As SqlCeDataReader
        X_N1 = 0

        ' Like query 28, query 25 is counted row by row; its count goes to slot 3 and labels
        ' Qn3/Tn3.
        Crea_sSQL(25)
        X_Cmd = New SqlCeCommand(sSQL(25), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        X_P5 = X_Cmd.ExecuteReader()
        While X_P5.Read
            X_N1 = X_N1 + 1
        End While
        X_P5.Close()
        X_Cmd.Dispose()
        X_Con_Ita.Close()

        lbl_Qn3.Text = Trim(Str(X_N1))
        lbl_Tn3.Text = Trim(Str(X_Punt_C1(3) * X_N1))


        '*** Carica Punteggio L_Pref *************

        Dim X_P4 As SqlCeDataReader

        X_N1 = 0

        Crea_sSQL(26)
        X_Cmd = New SqlCeCommand(sSQL(26), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        X_P4 = X_Cmd.ExecuteReader()
        While X_P4.Read
            ' X_Pnum arrives as a string and is converted implicitly to Integer on assignment, so
            ' it must be numeric text.
            X_N1 = X_P4.Item("X_Pnum").ToString
        End While
        X_P4.Close()
        X_Cmd.Dispose()
        X_Con_Ita.Close()

        lbl_Qn4.Text = Trim(Str(X_N1))
        ' The count is capped at 20: 27 becomes 20, so lbl_Qn4 shows 20 and lbl_Tn4 shows weight
        ' times 20. Below 20 the real count is scored and Label19 and lbl_p04 are shown; this
        ' method never hides them again.
        If X_N1 >= 20 Then
            X_N1 = 20

            lbl_Tn4.Text = Trim(Str(X_Punt_C1(4) * X_N1))
            lbl_Qn4.Text = Trim(Str(X_N1))

        Else
            lbl_Tn4.Text = Trim(Str(X_Punt_C1(4) * X_N1))
            Label19.Visible = True
            lbl_p04.Visible = True

        End If
        '***********************************************

        'Score 

        Dim X_T1, X_T2, X_T3, X_T4, X_T5 As Integer
        Dim X_Score As Long

        ' These assignments convert label text to Integer implicitly, so they rely on the lbl_Tn
        ' labels having just been set to digit strings above.
        X_T1 = lbl_Tn1.Text
        X_T2 = lbl_Tn2.Text
        X_T3 = lbl_Tn3.Text
        X_T4 = lbl_Tn4.Text
        X_T5 = lbl_Tn5.Text

        X_Score = X_T1 + X_T2 + X_T3 + X_T4 + X_T5

        lbl_Sc_Ita.Text = Trim(Str(X_Score))
        ' The same score goes to the other form, this form's tst_Score and the shared
        ' mod_Variabili.X_Score as a string.
        frm_Log_Ita.tst_Score.Text = Trim(Str(X_Score))
        Me.tst_Score.Text = Trim(Str(X_Score))
        mod_Variabili.X_Score = CStr(X_Score)
        X_Score = 0

    End Sub
    '********************************************************************

    '***** Prefissi Corrispondenti preso nel Punto 3 ****
    Private Sub Carica_20()
        ' This loader reads from X_Con_Dbg, not X_Con_Ita. Columns 4 to 6 are hidden, so the query
        ' must return at least seven columns.
        Crea_sSQL(30)
        X_Cmd = New SqlCeCommand(sSQL(30), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet

        ' Fill leaves the connection in the state it found it; it is open here and stays open
        ' until the explicit Close.
        myDA.Fill(myDataSet, "MyTable")

        With dgv_P20
            .RowTemplate.Height = 20
            .DataSource = myDataSet.Tables("MyTable").DefaultView

            ' A frozen column 0 stays in view when the grid scrolls sideways; Colora_grid later
            ' matches its call values.
            .Columns(0).Frozen = True

            With dgv_P20
                With .ColumnHeadersDefaultCellStyle
                    .Font = New Font("Arial", 8, FontStyle.Bold)
                    .Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

                With .Columns(0)
                    .HeaderText = "Call"
                    .Width = 70
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Red
                    End With
                End With

                With .Columns(1)
                    .HeaderText = "Operatore"
                    .Width = 90
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Blue
                    End With
                End With

                With .Columns(2)
                    .HeaderText = "Pv T"
                    .Width = 35
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End With

                With .Columns(3)
                    .HeaderText = "Re T"
                    .Width = 45
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                .Columns(4).Visible = False
                .Columns(5).Visible = False
                .Columns(6).Visible = False
            End With
        End With
        X_Con_Dbg.Close()

        ' The row count is shown after binding, so it counts the rows from query 30.
        lbl_N_col.Text = Trim(Str(dgv_P20.RowCount))
        dgv_P20.ClearSelection()

    End Sub

    '***** Prefissi Corrispondenti preso nel Punto 4 ****

    Public Sub Carica_20_C()

        ' Column 2 of this grid holds the call values that Colora_grid trims and looks up in
        ' dgv_P20.
        Crea_sSQL(31)
        X_Cmd = New SqlCeCommand(sSQL(31), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet

        myDA.Fill(myDataSet, "MyTable")

        With dgv_P20_C
            .DataSource = myDataSet.Tables("MyTable").DefaultView

            .RowTemplate.Height = 20
            ' Freezing column 1 also keeps column 0 fixed, because a DataGridView freezes every
            ' column to the left of a frozen one.
            .Columns(1).Frozen = True

            With dgv_P20_C
                With .ColumnHeadersDefaultCellStyle
                    .Font = New Font("Arial", 8, FontStyle.Bold)
                    .Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

                With .Columns(0)
                    .HeaderText = "P.i"
                    .Width = 35
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Blue
                        .Font = New Font("Arial", 8, FontStyle.Bold)
                    End With
                End With

                With .Columns(1)
                    .HeaderText = "P.r"
                    .Width = 35
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Blue
                    End With
                End With

                With .Columns(2)
                    .HeaderText = "Call"
                    .Width = 70
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                        .ForeColor = Color.Red
                    End With
                End With

                .Columns(3).HeaderText = "Operatore"
                .Columns(3).Width = 85
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
        End With

        X_Con_Ita.Close()

        dgv_P20_C.ClearSelection()
        lbl_nu_20.Text = Trim(Str(dgv_P20_C.RowCount))
        ' Highlighting runs right after binding, so dgv_P20 must already be loaded by Carica_20 or
        ' no row is coloured.
        Colora_grid()

    End Sub

    ''' <summary>
    ''' For each dgv_P20_C row, its trimmed column 2 value is compared with column 0 of every
    ''' dgv_P20 row, which costs rows times rows. The match is exact and case-sensitive, and only
    ''' the dgv_P20_C side is trimmed: " X1 " matches "X1" but not " X1". Rows are set to Lime and
    ''' never reset, so a row coloured once stays coloured on later calls.
    ''' </summary>
    Private Sub Colora_grid()

        Dim X_T20_C As String
        Dim i As Integer
        Dim r As Integer
        Dim X_Rig_C As Integer
        Dim X_Rig_G As Integer

        ' Both bounds are RowCount minus 1, so an empty grid gives -1 and its loop body does not
        ' run.
        X_Rig_C = dgv_P20_C.RowCount - 1
        X_Rig_G = dgv_P20.RowCount - 1
        For i = 0 To X_Rig_C
            X_T20_C = Trim(dgv_P20_C.Item(2, i).Value.ToString)

            For r = 0 To X_Rig_G
                If dgv_P20.Item(0, r).Value.ToString = X_T20_C Then
                    dgv_P20.Rows(r).DefaultCellStyle.BackColor = Color.Lime
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' Country list from query 35 on X_Con_Ita; only the first two columns are styled, and any
    ''' others keep the grid defaults.
    ''' </summary>
    Public Sub Carica_Cou()
        Crea_sSQL(35)
        X_Cmd = New SqlCeCommand(sSQL(35), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet
        myDA.Fill(myDataSet, "MyTable")

        With dgv_Cou
            .RowTemplate.Height = 20
            .DataSource = myDataSet.Tables("MyTable").DefaultView

            With dgv_Cou
                With .ColumnHeadersDefaultCellStyle
                    .Font = New Font("Arial", 8, FontStyle.Bold)
                    .Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)


                With .Columns(0)
                    .HeaderText = "Pf"
                    .Width = 40
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Red
                    End With
                End With

                With .Columns(1)
                    .HeaderText = "Country"
                    .Width = 150
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                        .ForeColor = Color.Blue
                    End With
                End With

            End With
        End With
        X_Con_Ita.Close()

    End Sub
    '*** Carica Dgv Prefissi di Zona
    Public Sub Carica_dgv()

        ' Zone prefix list from query 32, read through X_Con_Dbg like Carica_20; four columns are
        ' styled.
        Crea_sSQL(32)
        X_Cmd = New SqlCeCommand(sSQL(32), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet
        myDA.Fill(myDataSet, "MyTable")

        With dgv_Pv
            .RowTemplate.Height = 20
            .DataSource = myDataSet.Tables("MyTable").DefaultView

            With dgv_Pv
                With .ColumnHeadersDefaultCellStyle
                    .Font = New Font("Arial", 8, FontStyle.Bold)
                    .Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

                With .Columns(0)
                    .HeaderText = "Pv"
                    .Width = 35
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Red
                    End With
                End With

                With .Columns(1)
                    .HeaderText = "Name"
                    .Width = 100
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Blue
                    End With
                End With

                With .Columns(2)
                    .HeaderText = "Reg"
                    .Width = 45
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                .Columns(3).HeaderText = "Nome"
                .Columns(3).Width = 100
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        End With

        X_Con_Dbg.Close()

        ' ClearSelection runs only when the grid has rows, so no row starts highlighted after
        ' loading.
        If dgv_Pv.Rows.Count > 0 Then
            dgv_Pv.ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' Query 34 fills dgv_Pvc with a frozen first column and three styled columns.
    ''' </summary>
    Public Sub Carica_dgvc()
        Crea_sSQL(34)
        X_Cmd = New SqlCeCommand(sSQL(34), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet
        myDA.Fill(myDataSet, "MyTable")

        With dgv_Pvc

            .RowTemplate.Height = 20
            .DataSource = myDataSet.Tables("MyTable").DefaultView
            .Columns(0).Frozen = True

            With dgv_Pvc
                With .ColumnHeadersDefaultCellStyle
                    .Font = New Font("Arial", 8, FontStyle.Bold)
                    .Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

                With .Columns(0)
                    .HeaderText = "Pv"
                    .Width = 40
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Blue
                        .Font = New Font("Arial", 8, FontStyle.Bold)
                    End With
                End With

                With .Columns(1)
                    .HeaderText = "Reg"
                    .Width = 50
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Blue
                    End With
                End With

                With .Columns(2)
                    .HeaderText = "Country"
                    .Width = 90
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End With
            End With
        End With
        X_Con_Ita.Close()

        ' Colora_grid reads only dgv_P20_C and dgv_P20, not dgv_Pvc, so this call repeats the
        ' dgv_P20 highlighting with whatever those two grids hold now.
        Colora_grid()

    End Sub



    ''' <summary>
    ''' Loads query 36 into Dgv_Log_1 and styles four columns; freezing column 1 also keeps column 0
    ''' in place.
    ''' </summary>
    Private Sub Carica_Dvg_Log()

        Crea_sSQL(36)
        X_Cmd = New SqlCeCommand(sSQL(36), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then
            X_Con_Ita.Open()
        End If

        myDA = New SqlCeDataAdapter(X_Cmd)
        myDataSet = New DataSet

        myDA.Fill(myDataSet, "MyTable")

        With Dgv_Log_1
            .RowTemplate.Height = 20

            .DataSource = myDataSet.Tables("MyTable").DefaultView
            .Columns(1).Frozen = True

            With Dgv_Log_1

                With .ColumnHeadersDefaultCellStyle
                    .Font = New Font("Arial", 8, FontStyle.Bold)
                    .Alignment = DataGridViewContentAlignment.MiddleCenter
                End With

                .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)


                With .Columns(0)
                    .HeaderText = "Pi"
                    .Width = 35
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleCenter
                        .ForeColor = Color.Red
                    End With
                End With

                With .Columns(1)
                    .HeaderText = "Pr"
                    .Width = 35
                    With .DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleLeft
                        .ForeColor = Color.Blue
                        .Font = New Font("Arial", 8, FontStyle.Bold)
                    End With
                End With

                .Columns(2).HeaderText = "Call"
                .Columns(2).Width = 70
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(3).HeaderText = "Nome"
                .Columns(3).Width = 100
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        End With

        ' Closed after Fill and styling, like the other loaders, so the next query's
        ' open-if-closed check reopens it.
        X_Con_Ita.Close()

    End Sub

End Class
