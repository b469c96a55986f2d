' Offers a restore from a backup made earlier. On load, Legge_Ini reads Rest.ini from the startup
' folder; the value on its sixth line is shown as the backup description, and the start button
' stays enabled only when that value exists. Pressing start launches the external AT_Restore.EXE,
' closes this form and then calls the main form's btn_Fine_Click. A user close is refused unless
' X_esci has been set by btn_Exit_Click (button, F2 or timer). FormClosed closes both SqlCe
' connections.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Data.SqlServerCe
Imports System.IO

Public Class frm_Restore
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Naz As New SqlCeConnection("Data Source=|DataDirectory|\Naz.db.sdf;Password=YOUR_DB_PASSWORD")


    Dim X_esci As Boolean         'Per Chiudere la Form

    Dim X_Pos_Form_X As Integer   'Per Spostamento Form
    Dim X_Pos_Form_Y As Integer   'Per Spostamento Form
    Dim X_Form_Pos_X As Integer   'Per Spostamento Form
    Dim X_Form_Pos_Y As Integer   'Per Spostamento Form
    Dim X_Form_Num As Integer = 34 'Numero della Form 

    Dim X_Rest_Dat(5) As String
    Dim X_Name_Bak As String      'Per Nome Backup File
    Dim X_Path As String = Application.StartupPath 'Ricavo il percorso

    Dim X_Tic As Integer = 0
    Dim X_esc As Boolean
    Dim X_Start_New As Boolean

    Dim X_Source As String        ' Path di Lavoro
    ''' <summary>
    ''' One slot per Rest.ini line, indexed by line number; Legge_Ini clears all 11 slots before
    ''' each read.
    ''' </summary>
    Dim X_Ini(10) As String

    Dim X_Error As Boolean        'Errore 

    Private Sub frm_Restore_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        X_Con_Naz.Close()
        X_Con_Dbg.Close()
        Me.Dispose()

    End Sub

    Private Sub frm_Restore_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The title-bar close box and Alt+F4 are cancelled; other reasons, such as Windows
        ' shutting down, still close the form.
        If X_esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If

    End Sub

    Private Sub frm_Restore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            ' The Boolean becomes -1 or 0 in the And, so with Ctrl held the case value is F1 and
            ' this branch wins; without Ctrl it is Keys.None and plain F1 falls to the next case.
            Case Keys.F1 And e.Control

                mod_New_Help.Apre_CHM("Introduzione.htm", Me)

            Case Keys.F1

                mod_New_Help.Apre_CHM("Restore.htm", Me)

            Case Keys.F2

                btn_Exit_Click(sender, e)   'esci senza salvare

            Case Keys.F3

            Case Keys.F4

            Case Keys.F5

            Case Keys.F6

            Case Keys.F7

            Case Keys.F8

            Case Keys.F9

            Case Keys.F10

            Case Keys.F11

            Case Keys.F12

            Case Keys.Escape

            Case Keys.D And (e.Alt And e.Shift)

        End Select
    End Sub

    Private Sub frm_Restore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)

        Me.TopLevel = True

        X_Error = False

        Assegna_Img()              'Assegno le Immagini ai Pulsanti

        Legge_Ini()

        ' Legge_Ini sets X_Error when no backup is described, so the restore cannot be started.
        If X_Error = True Then
            btn_Avv_Rest.Enabled = False
        End If
    End Sub

    Private Sub frm_Restore_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y

    End Sub

    Private Sub frm_Restore_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim fillBrush As System.Drawing.Drawing2D.LinearGradientBrush

        ' Gradient runs yellow at the top to red at the bottom; the brush is disposed on every
        ' paint.
        If X_Color Then
            fillBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.Yellow, Color.Red)
            e.Graphics.FillRectangle(fillBrush, 0, 0, Me.Width, Me.Height)
            fillBrush.Dispose()
        End If


    End Sub

    Private Sub frm_Restore_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Repaints so the gradient is redrawn to the new height.
        Me.Invalidate()
    End Sub

    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        X_esci = True
        Me.Close()
    End Sub

    Private Sub btn_Avv_Rest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Avv_Rest.Click

        ' The external program is started first, then btn_Exit_Click sets X_esci so the closing
        ' guard lets this form go.
        System.Diagnostics.Process.Start(Application.StartupPath & "\AT_Restore.EXE")
        btn_Exit_Click(sender, e)
        X_Backup = False
        frm_Main.btn_Fine_Click(sender, e)
    End Sub

    Private Sub Crea_sSQL(ByVal X_Sc As Integer)

        Select Case X_Sc
            Case 0  'UPDATE 

            Case 1  'INSERT  

        End Select

    End Sub

    Private Sub Assegna_Img()

        btn_Avv_Rest.Image = My.Resources.Resources.Agg_021
        btn_Exit.Image = My.Resources.Resources.Exit_07

    End Sub

    Private Sub Legge_Ini()

        Dim X_Righe As Integer = 0
        Dim X_Arr() As String

        ' Stale values from an earlier read would otherwise be taken for a backup.
        For X_scorri As Integer = 0 To 10
            X_Ini(X_scorri) = ""
        Next

        X_Source = Application.StartupPath

        ' Rest.ini sits in the startup folder once a backup is made, and it must have at most 11
        ' lines in all, since the last line's index is used as an X_Ini slot.
        If File.Exists(X_Source & "\Rest.ini") Then
        Using sr As System.IO.StreamReader = New System.IO.StreamReader(X_Source & "\Rest.ini")
            Dim riga As String = ""
            riga = ""

            ' riga starts as an empty string so the loop is entered; the final ReadLine returns
            ' Nothing, InStr gives 0, nothing is stored and the loop ends.
            Do While (Not riga Is Nothing)
                riga = sr.ReadLine()
                If InStr(riga, ">") Then
                    X_Arr = Split(riga, ">")
                    ' Only the text between the first and second ">" is kept; for example, a sixth
                    ' line "Bak>Copia 1" stores "Copia 1" in X_Ini(5).
                    X_Ini(X_Righe) = X_Arr(1)
                End If
                System.Windows.Forms.Application.DoEvents()
                ' Counts every line, even those without ">", so each slot index stays equal to its
                ' line number.
                X_Righe += 1
            Loop
        End Using
        End If

        ' An empty slot 5 covers a missing file, fewer than six lines, and a sixth line with no
        ' ">" or nothing after it.
        If X_Ini(5) = "" Then

            lbl_Rest_Avv.Text = "Nessun Backup è disponibile per il Restore Automatico - Consulta La Guida Alla Coce Restore."
            X_Error = True

        Else
            lbl_Avv_2.Text = X_Ini(5)
            lbl_Rest_Avv.Text = "Restore è una procedura Esterna" & Chr(13) &
                                "Si consiglia di consultare la Guida alla Voce Restore" & Chr(13) &
                                "Per Avviare la procedura Premi il Pulsante Avvia"
            btn_Avv_Rest.Enabled = True
        End If

    End Sub

    Private Sub tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Close.Tick
        ' Stopped first so it cannot tick again while the form closes.
        tim_Close.Enabled = False
        btn_Exit_Click(sender, e)

    End Sub
End Class
