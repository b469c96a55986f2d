Imports Ita_2020.My.Resources

Imports System.Data.SqlServerCe
Imports Ionic.Zip
Imports System.IO
Imports System.IO.File
Imports System.IO.Path
Imports System.Runtime.InteropServices

''' <summary>
''' Window position, text and settings partly come from shared values declared elsewhere, such as
''' X_Per_Backup, X_Backup, X_Color and the date/time codes.
''' </summary>
Public Class frm_Backup
    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=DB_PASSWORD")
    Private X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=DB_PASSWORD")
    ''' <summary>
    ''' Set only by the exit path; FormClosing rejects user closes while it is False.
    ''' </summary>
    Private X_esci As Boolean
    Private X_Path As String = Application.StartupPath
    Private X_Percorso As String = X_Path & "\Ita_db.sdf"
    Private X_Name_Bak As String
    Private X_Help_Open As Boolean = False
    Private X_Val_Prb As Integer = 0
    Private X_Pos_Form_X As Integer
    Private X_Pos_Form_Y As Integer
    Private X_Form_Pos_X As Integer
    Private X_Form_Pos_Y As Integer
    ''' <summary>
    ''' Key of this form's row in POS_FORM, used by both the read and the update query.
    ''' </summary>
    Private X_Form_Num As Integer = 4 'Form Backup
    Private sSQL(5) As String
    Private X_X_Cmd As SqlCeCommand
    Private X_Tic As Integer = 0
    Private X_Folder As String
    Private X_Source As String
    ''' <summary>
    ''' Shared line buffer for Rest.ini (indices 0 to 8) and ReadMe.txt (0 to 3); eleven slots so
    ''' the larger file fits.
    ''' </summary>
    Private X_Line(10) As String
    Private X_Da As String
    ''' <summary>
    ''' Countdown start for tim_Close. It goes 10, 9 … 0, then closes on the following tick, so
    ''' eleven ticks in all.
    ''' </summary>
    Private X_Clos As Integer = 10

    Dim toolTip0 As New ToolTip()

    ''' <summary>
    ''' The position is saved here, after closing, so the update uses the last location recorded by
    ''' LocationChanged.
    ''' </summary>
    Private Sub frm_Backup_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        Me.Dispose()
    End Sub

    Private Sub frm_Backup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only user-initiated closes are blocked. Closes from code, after X_esci is set, or for
        ' other reasons such as shutdown pass through.
        If X_esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Backup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case e.Control And Keys.F1

            Case Keys.F1

            Case Keys.F2
                ' Keys act only when their button is enabled, so during a backup both shortcuts
                ' are inert, just like the disabled buttons.
                If btn_Op_exit.Enabled Then btn_Op_exit_Click(sender, e)
            Case Keys.F3

            Case Keys.F4

            Case Keys.F5

            Case Keys.F6

            Case Keys.F7

            Case Keys.F8

            Case Keys.F9
                If btn_Back.Enabled Then btn_Back_Click(sender, e)
            Case Keys.F10

            Case Keys.F11

            Case Keys.F12

            Case Keys.Escape

            Case e.Alt And e.Shift And Keys.D
        End Select
    End Sub

    Private Sub frm_Backup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Assegna_Stringhe()
        Assegna_Img()
        ' The start position comes from shared values, not from POS_FORM.
        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)
        TopLevel = True
    End Sub

    Private Sub frm_Backup_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.X_Pos_Form_X = Location.X
        Me.X_Pos_Form_Y = Location.Y
        Me.X_Form_Pos_X = Me.X_Pos_Form_X
        ' Both coordinate pairs are kept in step, so the saved position and the fallback for
        ' Legge_Pos both follow the current location.
        Me.X_Form_Pos_Y = Me.X_Pos_Form_Y
    End Sub

    Private Sub frm_Backup_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Draws a vertical gradient over the whole client area, yellow at the top and red at the
        ' bottom.
        If X_Color = True Then
            Dim X_Color1 As Color = Color.Yellow
            Dim X_Color2 As Color = Color.Red
            Using X_Lineargbrush As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Color1, X_Color2)
                e.Graphics.FillRectangle(X_Lineargbrush, 0, 0, Me.Width, Me.Height)
            End Using
        End If
    End Sub    

    Private Sub frm_Backup_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a repaint so the gradient is stretched to the new height instead of leaving stale
        ' bands.
        Me.Invalidate()
    End Sub

    Private Sub btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Back.Click
        ' For example, a date code plus a time code yields a name like "Ita_Bak_" followed by
        ' both, which is unique per run as long as the codes change.
        X_Da = X_Date_Cod & X_Time_Cod
        ' Stops any countdown and locks both buttons so a second backup or an exit cannot start
        ' mid-run.
        tim_Close.Enabled = False
        btn_Back.Enabled = False
        btn_Op_exit.Enabled = False
        ' The maximum is one above the last tick value of 100, so every value set by tim_Prb_Tick
        ' stays within range.
        prb_Back.Maximum = 101
        prb_Back.Visible = True
        X_Name_Bak = "Ita_Bak_" & X_Da
        lbl_Bak_Avv.Text = "Prego Attendere - Backup in corso" & vbCr & X_Name_Bak
        Scrive_Ini()
        ' ReadMe.txt must exist before the timer fires, because Esegui_Backup adds it to the
        ' archive by path.
        Scrive_ReadMe()
        prb_Back.Visible = True
        tim_Prb.Enabled = True
    End Sub

    Private Sub btn_Op_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Op_exit.Click
        X_esci = True
        Me.Close()
    End Sub

    '------------------------------------------
    'Procedure
    '------------------------------------------

    Private Sub Assegna_Stringhe()
        ' X_Backup True means data was inserted or changed, so the prompt says that. Otherwise it
        ' offers a generic safety copy.
        If X_Backup = True Then
            Dim X_Stringa As String
            X_Stringa = "Sono stati fatti degli Inserimenti o delle Modifiche" & vbCr
            X_Stringa += "Vuoi eseguire il Backup?" & vbCr & vbCr
            X_Stringa += "Premi il Tasto OK"
            lbl_Bak_Avv.Text = X_Stringa
        Else
            Dim X_Stringa As String
            X_Stringa = "Crea una copia di sicurezza del Database" & vbCr
            X_Stringa += "Vuoi eseguire il Backup?" & vbCr & vbCr
            X_Stringa += "Premi il Tasto OK"
            lbl_Bak_Avv.Text = X_Stringa
        End If
        lbl_Path.Text = "Percorso - Backup " & X_Per_Backup
    End Sub

    Private Sub Assegna_Img()
        Me.btn_Back.Image = Backup_01
        Me.btn_Op_exit.Image = Exit_07
    End Sub

    ''' <summary>
    ''' Builds SQL by concatenating integer fields. Slot 0 is the read query and slot 1 is the
    ''' update query, and each call refills only its own slot.
    ''' </summary>
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)

        Select Case X_Sc
            'X_Sc 0 = Lettura
            Case 0
                sSQL(0) = "SELECT * FROM POS_FORM "
                sSQL(0) += "WHERE NUM_FORM = " & Me.X_Form_Num

            'X_Sc 1 = Scrittura
            Case 1
                sSQL(1) = "UPDATE POS_FORM SET "
                sSQL(1) += "POS_X = " & Me.X_Pos_Form_X & ", "
                sSQL(1) += "POS_Y = " & Me.X_Pos_Form_Y & " "
                sSQL(1) += "WHERE NUM_FORM = " & Me.X_Form_Num
        End Select

    End Sub

    Private Sub Legge_Pos()
        Crea_sSQL(0)
        X_X_Cmd = New SqlCeCommand(sSQL(0), X_Con_Ita)

        If Me.X_Con_Ita.State = ConnectionState.Closed Then
            Me.X_Con_Ita.Open()
        End If

        Dim reader As SqlCeDataReader
        reader = X_X_Cmd.ExecuteReader()
        Dim Valore As String = ""
        Dim X_Pos As Point
        ' If several rows match, the last one wins. If none match, the fields keep the values last
        ' set by LocationChanged.
        Do While reader.Read()
            Me.X_Form_Pos_X = CInt(reader("POS_X").ToString)
            Me.X_Form_Pos_Y = CInt(reader("POS_Y").ToString)
        Loop
        reader.Close()
        X_Pos = New Point(Me.X_Form_Pos_X, Me.X_Form_Pos_Y)
        Me.Location = X_Pos
    End Sub

    Private Sub Salva_Pos()

        Crea_sSQL(1)
        X_X_Cmd = New SqlCeCommand(sSQL(1), X_Con_Ita)


        If Me.X_Con_Ita.State = ConnectionState.Closed Then
            Me.X_Con_Ita.Open()
        End If

        ' The command is disposed and the connection is closed even when the update throws. The
        ' exception still propagates out of FormClosed.
        Try
            X_X_Cmd.ExecuteNonQuery()
        Finally
            X_X_Cmd.Dispose()
            Me.X_Con_Ita.Close()
        End Try
    End Sub

    Private Sub Esegui_Backup()
        ' The archive holds both databases and ReadMe.txt under their StartupPath file names. Save
        ' writes to the backup folder as name.zip.
        Using X_Zip = New ZipFile
            X_Zip.AddFile(X_Path & "\Db_Gen.db.sdf")
            X_Zip.AddFile(X_Path & "\Ita_db.sdf")
            X_Zip.AddFile(X_Path & "\ReadMe.txt")
            X_Zip.Comment = "File di Backup Creato il: " & X_Date & " - " & X_Time
            X_Zip.Save(X_Per_Backup & "\" & X_Name_Bak & ".zip")
        End Using
        ' Clears the pending-backup flag and resets the tick counter. The progress bar then drops
        ' to 0 when tim_Prb_Tick sets its value after this call.
        X_Backup = False
        X_Tic = 0
        tim_Prb.Enabled = False
        lbl_Clos.Visible = True
        lbl_Clos.Text = "Chiusura Automatica entro 10 Secondi"
        tim_Close.Enabled = True
    End Sub

    Private Sub Scrive_ReadMe()
        Dim X_Stringa As String
        Dim X_Numline As Integer
        Dim X_INI As String
        Dim X_Num As Integer
        X_INI = X_Name_Bak
        X_Num = 0
        X_Stringa = X_Date & " - " & X_Time
        X_Line(0) = "Contest Italia"
        X_Line(1) = "Backup Eseguito: " & X_Stringa
        X_Line(2) = "Nome File : " & X_Name_Bak & ".zip"
        X_Line(3) = "Percorso - Backup : " & X_Per_Backup
        X_Numline = 3
        Dim srw0 As StreamWriter
        ' Create or overwrite the file.
        srw0 = CreateText(X_Path & "\ReadMe.txt")
        ' Write to file.
        For X_Num = 0 To X_Numline
            srw0.WriteLine(X_Line(X_Num))
        Next
        ' Close handle to file.
        srw0.Close()
    End Sub

    Private Sub Scrive_Ini()
        Dim srw0 As StreamWriter
        Dim X_Numline As Integer
        Dim X_INI As String
        Dim X_Num As Integer
        X_INI = X_Name_Bak
        X_Num = 0
        ' Reuses X_Percorso, replacing its database path with the Rest.ini path for the rest of
        ' the form's life.
        X_Percorso = X_Path & "\Rest.ini"
        ' Each entry after the header is "label >value". The header says that editing the file can
        ' stop the restore from working.
        X_Line(0) = "#Restore - La Modifica di questo file può bloccare il funzionamento di RESTORE"
        X_Line(1) = "@INI"
        X_Line(2) = "Nome File    >" & X_Name_Bak & ".zip"
        X_Line(3) = "Applicazione >" & Application.StartupPath & "\"
        ' Records the running executable's file name without its folder.
        X_Line(4) = "Processo     >" & GetFileName(Reflection.Assembly.GetExecutingAssembly().Location)
        X_Line(5) = "Percorso     >" & X_Per_Backup & "\"
        X_Line(6) = "Lingua       >0"
        X_Line(7) = "Auto         >Y"
        X_Line(8) = "@END_INI     >"

        X_Numline = 8
        ' Create or overwrite the file.
        srw0 = CreateText(X_Percorso)
        ' Write to file.
        For X_Num = 0 To X_Numline
            srw0.WriteLine(X_Line(X_Num))
        Next
        ' Close handle to file.
        srw0.Close()

    End Sub

    Private Sub tim_Prb_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Prb.Tick
        X_Tic += 1
        ' Fires once, on the 100th tick. The zip is built inside this tick handler, so the UI
        ' waits until Save returns.
        If X_Tic = 100 Then
            prb_Back.Visible = False
            tim_Prb.Enabled = False
            tim_Close.Enabled = True
            Esegui_Backup()
            ' The completion text is looked up by name from resources as "String35".
            lbl_Bak_Avv.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(35)))
            btn_Op_exit.Enabled = True
        End If
        prb_Back.Value = X_Tic
    End Sub

    Private Sub tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Close.Tick
        ' Shows the remaining count on each tick. Once the count reaches 0, the next tick closes
        ' the form through the normal exit path, so X_esci lets the close through.
        If X_Clos = 0 Then
            tim_Close.Enabled = False
            btn_Op_exit_Click(sender, e)
        Else
            X_Clos -= 1
            lbl_Clos.Text = "Chiusura Automatica entro " & Trim(Str(X_Clos)) & " Secondi"
        End If
    End Sub

    Private Sub lbl_Path_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_Path.MouseHover
        toolTip0.SetToolTip(lbl_Path, Global.Ita_2020.My.Resources.ResourceManager.GetString("String" & Trim(Str(36))))
    End Sub
End Class
