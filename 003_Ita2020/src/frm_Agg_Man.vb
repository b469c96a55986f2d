Imports System.Data.sqlServerCE
''' <summary>
''' Form that applies a manual update file, either downloaded or picked from disk. Each line of the
''' file is turned into SQL and run against one of two SQL Server CE databases. After a countdown
''' the form closes itself.
''' </summary>
Public Class frm_Agg_Man
    ''' <summary>
    ''' Connection to Db_Gen. It runs commands after a DB_AGG line, the existence queries of AGG_DB
    ''' lines and the INS_ template lookups. It is opened wherever it is found closed, and disposed
    ''' in FormClosed.
    ''' </summary>
    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;" & _
                                             "Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Connection to Naz. It runs commands after a WD_AGG line and supplies the DEL_ templates with
    ''' their conditions.
    ''' </summary>
    Private X_Con_Naz As New SqlCeConnection("Data Source=|DataDirectory|\Naz.db.sdf;" & _
                                             "Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Only btn_End_Click sets this, so FormClosing cancels a user close until the Esci button, F2
    ''' or the countdown timer goes through that handler.
    ''' </summary>
    Private X_Esci As Boolean
    Private X_Dir As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    Private X_Form_Num As Integer = 28
    Private X_Form_Pos_X, X_Form_Pos_Y As Integer
    Private X_Pos_Form_X, X_Pos_Form_Y As Integer
    ''' <summary>
    ''' Each sSQL slot is filled by the Crea_sSQL case with the same number, so the index names the
    ''' query. Only slots 3, 4, 5, 10 and 11 are ever written.
    ''' </summary>
    Private sSQL(11) As String, cmd As SqlCeCommand, myDA As SqlCeDataAdapter
    Private myDataSet As DataSet
    Private X_New As Integer = 0
    Private X_Key_Val As String = ""
    Private X_Agg_Str(4) As String
    Private X_Num_Agg As Integer = 0
    Private X_Agg_Att As Integer = 0
    Private X_File_Agg, X_Agg_Es As String
    Private X_String_Act, X_String_Init As String
    ''' <summary>
    ''' Slots 1 to 5 hold the CONDIZ_01 to CONDIZ_05 fragments loaded by Carica_Stringhe; slot 0
    ''' stays unused. A value of "N" means that condition is left out of the command.
    ''' </summary>
    Private X_Cod_Cond(5) As String
    ''' <summary>
    ''' The trailing backslash lets file names be appended directly, as in X_Path_Dow &amp;
    ''' X_File_Man.
    ''' </summary>
    Private X_Path_Dow As String = X_Per_Dow & "\"
    ''' <summary>
    ''' Set by an AGG_DB line and read by a later AGG_TB line, so it carries state across lines of
    ''' the update file.
    ''' </summary>
    Private X_Present As Boolean
    ''' <summary>
    ''' Chooses the database for each built command: 1 is Db_Gen, 2 is Naz. While it is still 0,
    ''' before any DB_AGG or WD_AGG line, built commands are cleared without running.
    ''' </summary>
    Private X_Db_Tipo As Integer = 0
    Private X_Msg As String
    ''' <summary>
    ''' Countdown start; tim_Esc_Tick subtracts one per tick and closes the form at zero.
    ''' </summary>
    Private X_Num_Close As Integer = 10
    ''' <summary>
    ''' Expected update file name, also shown in lbl_File. Str puts a leading blank before a
    ''' positive number, so Trim is needed to keep the name free of spaces.
    ''' </summary>
    Private X_File_Man As String = "File_Agg_Man_" & Trim(Str(X_Anno_Use)) & ".dat"

    ''' <summary>
    ''' Both connections are released here, whether or not an update ran.
    ''' </summary>
    Private Sub frm_Agg_Man_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        X_Con_Naz.Dispose()
        X_Con_Dbg.Dispose()
        Dispose()
    End Sub

    ''' <summary>
    ''' Only UserClosing is blocked, so closes with other reasons, such as application shutdown, are
    ''' never cancelled here.
    ''' </summary>
    Private Sub frm_Agg_Man_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Agg_Man_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Is = e.Control And Keys.F1
                Apre_CHM("Introduzione.htm", Me)
            ' F1 opens the help page for this form; F2 behaves like the Esci button.
            Case Is = Keys.F1
                Apre_CHM("AggiornamentiManuali.htm", Me)
            Case Is = Keys.F2
                btn_End_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' The window position comes from the shared X_Agg_Pos_X/Y values. The Download button is
    ''' hidden when X_Internet is false, but Cerca stays usable for a file already on disk.
    ''' </summary>
    Private Sub frm_Agg_Man_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)
        Assegna_Stringhe()
        rtb_Text.SelectionAlignment = HorizontalAlignment.Center
        If X_Internet Then
            btn_Down.Visible = True
            X_Msg = "Aggiornamenti Manuali" & Chr(13)
            X_Msg &= "Premi il Tasto Download per scaricare il file da internet" & Chr(13)
            X_Msg &= "Oppure" & Chr(13)
            X_Msg &= "Premi il Tasto Cerca per aprire il file d'aggiornamento precedentemente scaricato" & Chr(13)
        Else
            X_Msg = "Aggiornamenti Manuali" & Chr(13)
            X_Msg &= "Collegamento Internet Mancante o non funzionante" & Chr(13)
            X_Msg &= "Impossibile procedere"
            btn_Down.Visible = False
        End If
        rtb_Text.Text = X_Msg
    End Sub

    Private Sub frm_Agg_Man_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' The form is painted with a vertical gradient, yellow at the top to red at the bottom,
        ' only when X_Color is set.
        If X_Color Then
            Dim clrTop As Color = Color.Yellow
            Dim clrBase As Color = Color.Red
            Dim lgb As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), clrTop, clrBase)
            e.Graphics.FillRectangle(lgb, 0, 0, Me.Width, Me.Height)
            lgb.Dispose()
        End If
    End Sub

    Private Sub frm_Agg_Man_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a repaint so the gradient is redrawn over the whole new height rather than only
        ' over the exposed strip.
        Invalidate()
    End Sub

    Private Sub btn_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_End.Click
        ' X_Esci must be set before Close, otherwise FormClosing would cancel the close.
        X_Esci = True
        Close()
    End Sub

    ''' <summary>
    ''' Enables Esegui only when the chosen file's name matches the expected name. Only the name
    ''' without its folder is compared, so a matching file in any folder is accepted. X_Agg_Es keeps
    ''' the full path for btn_Eseg_Click.
    ''' </summary>
    Private Sub btn_Find_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find_File.Click
        Dim X_File_Name As String = ""

        ofd_Agg.InitialDirectory = X_Path_Dow
        ofd_Agg.Filter = "dat files (.dat)|*.dat"
        ofd_Agg.FilterIndex = 2
        ofd_Agg.RestoreDirectory = True
        If ofd_Agg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                X_File_Name = ofd_Agg.FileName
                X_File_Name = IO.Path.GetFileName(X_File_Name)
                X_Agg_Es = ofd_Agg.FileName
            Catch ex As Exception
                rtb_Text.Text = "Impossibile Proseguire"
                btn_Eseg.Enabled = False
            Finally
                rtb_Text.Text = "Premi Esegui per Aggiornare"
                ' Example: with lbl_File showing File_Agg_Man_X.dat, picking
                ' C:\tmp\File_Agg_Man_X.dat enables Esegui, while picking Other.dat disables it.
                If X_File_Name = lbl_File.Text Then
                    btn_Eseg.Enabled = True
                Else
                    rtb_Text.Text = "File scelto non Conforme" & Chr(13) & "Impossibile Proseguire"
                    btn_Eseg.Enabled = False
                End If
            End Try
        End If
    End Sub

    Private Sub btn_Down_Click(sender As Object, e As EventArgs) Handles btn_Down.Click
        If Not X_Internet Then
            btn_Down.Enabled = False
            rtb_Text.AppendText("Collegamento Internet Mancante o non funzionante" & Chr(10))
            Exit Sub
        End If
        ' Any earlier local copy is deleted first, because DownloadFile without the overwrite flag
        ' throws when the target already exists.
        If IO.File.Exists(X_Path_Dow & X_File_Man) Then
            My.Computer.FileSystem.DeleteFile(X_Path_Dow & X_File_Man)
        End If
        Try
            My.Computer.Network.DownloadFile(X_Web_Addr(10) & X_File_Man, X_Path_Dow & X_File_Man)
        Catch ex As Exception
            rtb_Text.Text = "Nome del file da cercare/scaricare " & lbl_File.Text & Chr(10) & ex.Message & Chr(10)
            rtb_Text.AppendText("Impossibile Proseguire" & Chr(10))
            btn_Eseg.Enabled = False
            Exit Sub
        Finally
        End Try
        ' From now on Esegui uses the freshly downloaded file, replacing any path chosen earlier
        ' with Cerca.
        X_Agg_Es = X_Path_Dow & X_File_Man
        rtb_Text.Text = "Download Completato con Successo" & Chr(13) & "Premi Esegui per Aggiornare"
        btn_Eseg.Enabled = True

    End Sub

    Private Sub btn_Eseg_Click(sender As Object, e As EventArgs) Handles btn_Eseg.Click
        ' X_Agg_Es is Nothing until Cerca or Download sets it; the If operator then falls back to
        ' the default download path.
        Dim X_File_Att As String = If(X_Agg_Es, X_Path_Dow & X_File_Man)

        If My.Computer.FileSystem.FileExists(X_File_Att) = True Then
            prb_Agg.Visible = True
            Aggiorna_Tabelle(X_File_Att)
        Else
            rtb_Text.Text = "File non Trovato"
        End If
        ' X_Backup is set whether or not the file was found.
        X_Backup = True
    End Sub

    ''' <summary>
    ''' Builds the query text for the slot named by X_Sc, with values concatenated directly into the
    ''' SQL. Case 5 reads X_String_Act, so callers set it first. Case 0 and unknown numbers leave
    ''' sSQL unchanged.
    ''' </summary>
    Private Sub Crea_sSQL(X_Sc As Integer)
        Select Case X_Sc
            Case Is = 0
            Case Is = 3
                sSQL(3) = "UPDATE AGG_STATUS SET "
                sSQL(3) &= "AGG_NUM = " & X_Num_Agg & ","
                sSQL(3) &= "AGG_CONT = 'Y' "
            Case Is = 4
                sSQL(4) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 1"
            Case Is = 5
                sSQL(5) = "SELECT * FROM AGGIORN_STRING "
                sSQL(5) &= "WHERE ACTION = '" & X_String_Act & "' "
                sSQL(5) &= "AND TIPO_CONTEST = 1"
            Case Is = 10
                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) &= "WHERE NUM_FORM = " & X_Form_Num
            Case Is = 11
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) &= "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) &= "POS_Y = " & X_Pos_Form_Y & " "
                sSQL(11) &= "WHERE NUM_FORM = " & X_Form_Num
        End Select
    End Sub

    Private Sub Assegna_Stringhe()

        Text = "Aggiornamenti Manuali"
        lbl_Tit_Agg.Text = "Aggiornamenti Manuali Db"
        lbl_01.Text = "Nome del file da cercare/scaricare"
        ' lbl_File holds the expected file name that btn_Find_File_Click compares against the
        ' chosen file.
        lbl_File.Text = X_File_Man
        btn_Find_File.Text = "Cerca"
        btn_End.Text = "Esci"
    End Sub

    ''' <summary>
    ''' Reads the update file line by line. Each line is split on "&lt;" and every field is trimmed;
    ''' field 0 is a keyword and the later fields are its data. Example: "NO_STR &lt; DELETE FROM T"
    ''' yields X_Com "DELETE FROM T", which then runs on the database picked by the last DB_AGG or
    ''' WD_AGG line.
    ''' </summary>
    Private Sub Aggiorna_Tabelle(X_Sc As String)
        Dim sFile As String = X_Sc
        Dim sR As IO.StreamReader
        Dim X_linea As String
        Dim X_Line() As String
        Dim X_Size As Integer
        Dim KK As Integer = 0
        Dim X_Com As String = ""
        Dim X_Inizio As String = "Aggiornamenti in corso"

        rtb_Text.AppendText(Chr(13))
        rtb_Text.AppendText(X_Inizio)
        rtb_Text.AppendText(Chr(13))
        Application.DoEvents()
        prb_Agg.Value = 1
        sR = IO.File.OpenText(sFile)
        ' Peek returns -1 at end of stream, which ends the loop.
        Do While sR.Peek <> -1
            X_linea = sR.ReadLine()
            prb_Agg.Value = 10

            If sR IsNot Nothing Then
                X_Line = Split(X_linea, "<")

                X_Size = UBound(X_Line, 1)
                For X_I As Integer = 0 To X_Size
                    X_Line(X_I) = Trim(X_Line(X_I))
                Next X_I
                Select Case X_Line(0)
                    ' DB_AGG and WD_AGG only switch the target database and build no command.
                    Case Is = "DB_AGG"
                        X_Db_Tipo = 1
                        X_Com = ""
                    Case Is = "WD_AGG"
                        X_Db_Tipo = 2
                        X_Com = ""
                    ' The template comes from Naz via Carica_Stringhe(2). Field 1 is glued to
                    ' condition 1 with no space, and conditions 2 to 5 are appended without data.
                    ' Example: template "DELETE FROM T", condition 1 "WHERE ID=", field "5", the
                    ' others "N", gives "DELETE FROM T WHERE ID=5".
                    Case Is = "DEL_01"
                        X_String_Act = "DEL_01"
                        Carica_Stringhe(2)
                        X_Com = X_String_Init
                        If Not X_Cod_Cond(1) = "N" Then
                            X_Com &= " " & X_Cod_Cond(1) & X_Line(1)
                        End If
                        If Not X_Cod_Cond(2) = "N" Then
                            X_Com &= " " & X_Cod_Cond(2)
                        End If
                        If Not X_Cod_Cond(3) = "N" Then
                            X_Com &= " " & X_Cod_Cond(3)
                        End If
                        If Not X_Cod_Cond(4) = "N" Then
                            X_Com &= " " & X_Cod_Cond(4)
                        End If
                        If Not X_Cod_Cond(5) = "N" Then
                            X_Com &= " " & X_Cod_Cond(5)
                        End If
                    ' Each condition that is not "N" is followed by a space and its own field, and
                    ' only when that field is non-empty. The line must have a field for each such
                    ' condition, otherwise indexing past the split array throws.
                    Case Is = "DEL_02"
                        X_String_Act = "DEL_02"
                        Carica_Stringhe(2)
                        X_Com = X_String_Init
                        If Not X_Cod_Cond(1) = "N" Then
                            If X_Line(1).Length > 0 Then
                                X_Com &= " " & X_Cod_Cond(1) & " " & X_Line(1)
                            End If
                        End If
                        If Not X_Cod_Cond(2) = "N" Then
                            If X_Line(2).Length > 0 Then
                                X_Com &= " " & X_Cod_Cond(2) & " " & X_Line(2)
                            End If
                        End If
                        If Not X_Cod_Cond(3) = "N" Then
                            If X_Line(3).Length > 0 Then
                                X_Com &= " " & X_Cod_Cond(3) & " " & X_Line(3)
                            End If
                        End If
                        If Not X_Cod_Cond(4) = "N" Then
                            If X_Line(4).Length > 0 Then
                                X_Com &= " " & X_Cod_Cond(4) & " " & X_Line(4)
                            End If
                        End If
                        If Not X_Cod_Cond(5) = "N" Then
                            If X_Line(5).Length > 0 Then
                                X_Com &= " " & X_Cod_Cond(5) & " " & X_Line(5)
                            End If
                        End If

                    ' INS lines take their template from Db_Gen via Carica_Stringhe(1) and append
                    ' field 1 unchanged.
                    Case Is = "INS_01"
                        X_String_Act = "INS_01"
                        Carica_Stringhe(1)
                        X_Com = X_String_Init & X_Line(1)
                    Case Is = "INS_02"
                        X_String_Act = "INS_02"
                        Carica_Stringhe(1)
                        X_Com = X_String_Init & X_Line(1)
                    ' UPD lines build nothing, so no command runs for them.
                    Case Is = "UPD_01", "UPD_02"
                    Case Is = "NO_STR"
                        X_Com = X_Line(1)
                    ' Field 1 is a query run on Db_Gen. X_Present becomes true if it returns at
                    ' least one row.
                    Case Is = "AGG_DB"
                        Dim X_Lun As Integer = X_Line(1).Length

                        X_Present = False
                        cmd = New SqlCeCommand(X_Line(1), X_Con_Dbg)
                        If X_Con_Dbg.State = ConnectionState.Closed Then
                            X_Con_Dbg.Open()
                        End If
                        Dim X_Reader As SqlCeDataReader = cmd.ExecuteReader()
                        While X_Reader.Read()
                            X_Present = True
                        End While
                        X_Reader.Close()
                    Case Is = "AGG_TB"
                        ' The command runs only if the latest AGG_DB found no rows. With no
                        ' earlier AGG_DB, X_Present is still False, so it runs.
                        If X_Present = False Then
                            X_Com = X_Line(1)
                        End If
                    Case Else

                End Select
                ' The command is cleared after this block whatever X_Db_Tipo is, so each command
                ' runs at most once.
                If Len(X_Com) > 0 Then
                    Select Case X_Db_Tipo
                        Case Is = 1
                            cmd = New SqlCeCommand(X_Com, X_Con_Dbg)
                            If X_Con_Dbg.State = ConnectionState.Closed Then
                                X_Con_Dbg.Open()
                            End If
                            cmd.ExecuteNonQuery()
                        Case Is = 2
                            cmd = New SqlCeCommand(X_Com, X_Con_Naz)
                            If X_Con_Naz.State = ConnectionState.Closed Then
                                X_Con_Naz.Open()
                            End If
                            cmd.ExecuteNonQuery()
                    End Select
                    X_Com = ""
                End If
            End If

            ' The progress bar is cyclic, not proportional to file length. Each line first sets it
            ' to 10 and then to KK; after KK reaches 100 it wraps to 1.
            KK += 1
            prb_Agg.Value = KK

            If KK > 99 Then
                KK = 1
            End If
            ' DoEvents lets the text box and progress bar repaint between lines.
            Application.DoEvents()

        Loop
        prb_Agg.Visible = False
        rtb_Text.AppendText("Aggiornamenti Eseguiti con Successo" & Chr(13))
        Application.DoEvents()
        rtb_Text.AppendText("Allineamento Tabelle" & Chr(13))
        rtb_Text.AppendText("Eseguito" & Chr(13))
        rtb_Text.AppendText("Chiusura Automatica tra 10 secondi")
        Application.DoEvents()
        ' Starts the countdown handled by tim_Esc_Tick.
        tim_Esc.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs the sSQL(5) lookup filtered by X_String_Act. If several rows match, the last one read
    ''' wins. If none match, X_String_Init and X_Cod_Cond keep their values from the previous call.
    ''' </summary>
    Private Sub Carica_Stringhe(X_Sc As Integer)
        Dim myReader As SqlCeDataReader

        Select Case X_Sc
            Case Is = 1
                Crea_sSQL(5)
                cmd = New SqlCeCommand(sSQL(5), X_Con_Dbg)
                If X_Con_Dbg.State = ConnectionState.Closed Then
                    X_Con_Dbg.Open()
                End If
                myReader = cmd.ExecuteReader()
                While myReader.Read()
                    X_String_Init = myReader.Item("STRING_DATA").ToString
                End While
                myReader.Close()
            Case Is = 2
                Crea_sSQL(5)
                cmd = New SqlCeCommand(sSQL(5), X_Con_Naz)
                If X_Con_Naz.State = ConnectionState.Closed Then
                    X_Con_Naz.Open()
                End If
                Dim myReader2 As SqlCeDataReader = cmd.ExecuteReader()

                While myReader2.Read()
                    X_String_Init = myReader2.Item("STRING_DEL").ToString
                    X_Cod_Cond(1) = myReader2.Item("CONDIZ_01").ToString
                    X_Cod_Cond(2) = myReader2.Item("CONDIZ_02").ToString
                    X_Cod_Cond(3) = myReader2.Item("CONDIZ_03").ToString
                    X_Cod_Cond(4) = myReader2.Item("CONDIZ_04").ToString
                    X_Cod_Cond(5) = myReader2.Item("CONDIZ_05").ToString
                End While
                myReader2.Close()
        End Select
    End Sub

    Private Sub tim_Esc_Tick(sender As Object, e As EventArgs) Handles tim_Esc.Tick
        ' Starting from 10, the ticks show 9 down to 0, and the form closes on the tenth tick
        ' through btn_End_Click, so X_Esci is set.
        X_Num_Close -= 1
        rtb_Text.Text = Chr(10) & Chr(10) & "Chiusura Automatica = " & Trim(Str(X_Num_Close))
        If X_Num_Close = 0 Then
            tim_Esc.Enabled = False
            btn_End_Click(sender, e)
        End If
    End Sub

    Private Sub rtb_Text_TextChanged(sender As Object, e As EventArgs) Handles rtb_Text.TextChanged
        ' Moving the caret to the end after each change keeps the newest message in view as text
        ' is appended.
        Dim X_Att As Integer = rtb_Text.TextLength

        rtb_Text.SelectionStart = X_Att
        rtb_Text.ScrollToCaret()
    End Sub
End Class
