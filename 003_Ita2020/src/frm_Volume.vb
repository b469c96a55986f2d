' Lets the user raise, lower or mute the computer's audio volume through Windows WM_APPCOMMAND
' messages, and keeps the chosen level in the VAL_AUDIO column of OPTION_PROG. On load,
' Carica_Value reads the stored level, and Sincro_Audio drives the system volume down and then
' back up by that level. Each press of the plus or minus button, or its shortcut, moves the
' displayed level by 2 and sends one matching volume step. Saving writes the displayed level back,
' reloads it and closes the form, which otherwise refuses closes by the user. The tim_Rit timer
' re-enables the step buttons after each press.
Imports System.Data.SqlServerCe
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Public Class frm_Volume

    '#######################################################################################################
    '#######################################################################################################
    '##                                                                                                   ##
    '##                                  Maschera Per Gestire il Volume                                   ##
    '##                                  Del Computer in uso Direttamente                                   ##
    '##                                  Dal Damsel Data Logger                                           ##
    '##                                                                                                   ##
    '##                                                                                                   ##
    '#######################################################################################################
    '#######################################################################################################
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function
    Private Const WM_APPCOMMAND As UInt32 = &H319
    Private Const APPCOMMAND_VOLUME_UP As UInt32 = 10
    Private Const APPCOMMAND_VOLUME_DOWN As UInt32 = 9
    Private Const APPCOMMAND_VOLUME_MUTE As UInt32 = 8
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Esci As Boolean
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    Private X_Form_Num As Integer = 37
    ''' <summary>
    ''' X_Vol_Old is the level last read from the database and X_Vol_New is the level shown in
    ''' lbl_Vol and written by btn_Sav_Click; they differ only between a step and a save.
    ''' </summary>
    Private X_Vol_New As Integer
    Private X_Vol_Old As Integer
    ''' <summary>
    ''' Temporary target for Regola_Audio: it is set to X_Vol_Old plus or minus 2 just before the
    ''' call, and the call puts it back to X_Vol_Old.
    ''' </summary>
    Private X_Value_Rif As Integer = 0
    Dim X_Cmd As SqlCeCommand

    Private Sub frm_Volume_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Both connections are released only once the close has actually gone through, which needs
        ' X_Esci set by btn_Uscit_Click.
        Me.X_Con_Dbg.Dispose()
        Me.X_Con_Ita.Dispose()
        Me.Dispose()
    End Sub

    Private Sub frm_Volume_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled unless X_Esci is set, and only btn_Uscit_Click sets it, so the
        ' title-bar close button and Alt+F4 leave the window open.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Volume_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim X_Keys As Keys
        X_Keys = e.KeyCode

        ' Each modifier test ANDs the key with -1 when the modifiers are held and with 0
        ' otherwise, so the key matches only with Ctrl (here) or Ctrl+Shift (below) down. Without
        ' them the right side is 0. Example: Ctrl+Shift+Up gives Up = Up and steps the volume up,
        ' while plain Up matches no branch.
        If CInt(X_Keys) = (CInt(IIf(e.Control = True, -1, 0)) And Keys.F1) Then
            Exit Sub
        ElseIf X_Keys = Keys.F1 Then
            Exit Sub
        ElseIf X_Keys = Keys.F2 Then
            ' F2 does not save; it exits through btn_Uscit_Click, so FormClosing lets the close
            ' through.
            btn_Uscit_Click(sender, e)

        ElseIf X_Keys = Keys.F3 Then
            Exit Sub
        ElseIf X_Keys = Keys.F4 Then
            Exit Sub
        ElseIf X_Keys = Keys.F5 Then
            Exit Sub
        ElseIf X_Keys = Keys.F6 Then
            Exit Sub
        ElseIf X_Keys = Keys.F7 Then
            Exit Sub
        ElseIf X_Keys = Keys.F8 Then
            Exit Sub
        ElseIf X_Keys = Keys.F9 Then
            Exit Sub
        ElseIf X_Keys = Keys.F10 Then
            Exit Sub
        ElseIf X_Keys = Keys.F11 Then
            Exit Sub
        ElseIf X_Keys = Keys.F12 Then
            Exit Sub
        ElseIf X_Keys = Keys.Escape Then
            Exit Sub
        ElseIf CInt(X_Keys) = (CInt(IIf(e.Control = True And e.Shift = True, -1, 0)) And Keys.M) Then
            Exit Sub
        ElseIf CInt(X_Keys) = (CInt(IIf(e.Control = True And e.Shift = True, -1, 0)) And Keys.Up) Then
            btn_Aumen_Click(sender, e)
        ElseIf CInt(X_Keys) = (CInt(IIf(e.Control = True And e.Shift = True, -1, 0)) And Keys.Down) Then
            btn_Meno_Click(sender, e)
        End If
    End Sub

    Private Sub frm_Volume_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ***  assegna in stringhe
        Assegna_Stringhe()

        ' --- assegna img
        Assegna_Img()

        ' *** Carica Il Value
        Carica_Value()

        ' *** Assegna il Valore low
        lbl_Vol.Text = Trim(Str(X_Vol_New))

        ' Runs after Carica_Value so that X_Vol_Old already holds the saved level the system
        ' volume is brought to.
        Sincro_Audio()
    End Sub

    Private Sub frm_Volume_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
    End Sub

    Private Sub frm_Volume_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The gradient spans the current height, which is why SizeChanged invalidates the whole
        ' form.
        If X_Color = True Then
            Dim aColor1 As Color
            Dim aColor2 As Color
            aColor1 = Color.Yellow
            aColor2 = Color.Red
            Using brush As New LinearGradientBrush( _
                New Point(0, 0), New Point(0, Me.Height), _
                aColor1, aColor2)
                e.Graphics.FillRectangle(brush, 0, 0, Me.Width, Me.Height)
            End Using
        End If
    End Sub

    Private Sub frm_Volume_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub

    Private Sub btn_Uscit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Uscit.Click
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub Assegna_Stringhe()
        ' *** Assegna le stringhe

        Me.lbl_Tit_Vol.Text = "Controllo Volume"

        Me.Text = "Gestione Volume Audio"

    End Sub
    Private Sub Assegna_Img()
        Me.btn_Sav.Image = My.Resources.Resources.Save_01
        Me.btn_Meno.Image = My.Resources.Resources.Volume_02
        Me.btn_Aumen.Image = My.Resources.Resources.Volume_01
        Me.btn_Uscit.Image = My.Resources.Resources.Exit_07
    End Sub


    ''' <summary>
    ''' Sets the system volume without reading it. The first loop runs 51 times (100 down to 0 by 2)
    ''' and sends a down step each time. The second loop then sends one up step per 2 units of
    ''' X_Vol_Old, rounding up. Example: a stored 40 gives 51 down steps, then 20 up steps (I = 1,
    ''' 3, ..., 39).
    ''' </summary>
    Public Sub Sincro_Audio()
        Dim Wait As Integer
        For Wait = 100 To 0 Step -2
            ' The command goes in the high word of lParam, where WM_APPCOMMAND carries it, hence
            ' the multiply by &H10000.
            SendMessage(Handle, WM_APPCOMMAND, CType(&H30292, IntPtr), CType(APPCOMMAND_VOLUME_DOWN * &H10000, IntPtr))
        Next Wait
        For I = 1 To X_Vol_Old Step 2
            SendMessage(Handle, WM_APPCOMMAND, CType(&H30292, IntPtr), CType(APPCOMMAND_VOLUME_UP * &H10000, IntPtr))
        Next I
    End Sub

    ''' <summary>
    ''' Sends at most one step, in the direction of X_Va relative to X_Vol_Old, and nothing when
    ''' they are equal. It then resets X_Value_Rif, so every press sends exactly one step. Example:
    ''' saved 40, plus pressed: X_Va is 42, one up step is sent, X_Value_Rif returns to 40, and the
    ''' label shows 42.
    ''' </summary>
    Private Sub Regola_Audio(ByVal X_Va As Integer)
        If X_Vol_Old < X_Va Then
            SendMessage(Handle, WM_APPCOMMAND, CType(&H30292, IntPtr), CType(APPCOMMAND_VOLUME_UP * &H10000, IntPtr))
        End If
        If X_Vol_Old > X_Va Then
            SendMessage(Handle, WM_APPCOMMAND, CType(&H30292, IntPtr), CType(APPCOMMAND_VOLUME_DOWN * &H10000, IntPtr))
        End If
        X_Value_Rif = X_Vol_Old
    End Sub

    ''' <summary>
    ''' Reads every row of OPTION_PROG, and the last row's VAL_AUDIO wins, converted from text to
    ''' Integer by the assignment. With no rows, X_Vol_Old keeps its previous value. Afterwards all
    ''' three level fields are equal, so any unsaved displayed level is discarded.
    ''' </summary>
    Public Sub Carica_Value()
        Dim X_Comando As String
        Dim X_Lettore As SqlCeDataReader
        X_Comando = "SELECT * FROM OPTION_PROG "
        X_Cmd = New SqlCeCommand(X_Comando, Me.X_Con_Ita)
        If Me.X_Con_Ita.State = ConnectionState.Closed Then
            Me.X_Con_Ita.Open()
        End If
        X_Lettore = X_Cmd.ExecuteReader
        While X_Lettore.Read
            Me.X_Vol_Old = ((X_Lettore("VAL_AUDIO")).ToString)
        End While
        X_Lettore.Close()
        X_Cmd.Dispose()
        X_Value_Rif = Me.X_Vol_Old
        Me.X_Vol_New = Me.X_Vol_Old
        Me.X_Con_Ita.Close()
    End Sub
    Public Sub btn_Meno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Meno.Click
        ' Stops at 0. Button clicks and Ctrl+Shift+Down both end here; the keys of the other forms
        ' reach a form never shown, which takes the saved level first.
        If Not Me.IsHandleCreated Then Carica_Value()
        If Me.X_Vol_New = 0 Then
        Else
            ' The button stays disabled until the next tim_Rit tick re-enables both step buttons,
            ' which limits how fast steps are sent.
            Me.btn_Meno.Enabled = False
            Me.tim_Rit.Enabled = True
            Me.btn_Sav.Enabled = True
            X_Value_Rif -= 2
            Me.X_Vol_New -= 2
            Me.lbl_Vol.Text = Trim(Str(X_Vol_New))
            ' Lets the new label text paint before the volume message is sent.
            Application.DoEvents()
            Regola_Audio(Me.X_Value_Rif)
            Me.btn_Sav.Enabled = True
        End If
    End Sub

    Public Sub btn_Aumen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Aumen.Click
        If Not Me.IsHandleCreated Then Carica_Value()
        ' Stops at 100, mirroring the 0 limit of btn_Meno_Click.
        If Me.X_Vol_New = 100 Then
        Else
            Me.btn_Aumen.Enabled = False
            Me.tim_Rit.Enabled = True
            Me.btn_Sav.Enabled = True
            X_Value_Rif += 2
            Me.X_Vol_New += 2
            Me.lbl_Vol.Text = Trim(Str(X_Vol_New))
            Application.DoEvents()
            Regola_Audio(Me.X_Value_Rif)
            Me.btn_Sav.Enabled = True
        End If
    End Sub

    Private Sub btn_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav.Click
        ' With no WHERE clause, VAL_AUDIO is set on every row of OPTION_PROG, so Carica_Value
        ' reads the same level whichever row comes last.
        Dim X_Cmnd As String = "UPDATE OPTION_PROG SET VAL_AUDIO = @VAL_AUDIO"
        X_Cmd = New SqlCeCommand(X_Cmnd, Me.X_Con_Ita)
        X_Cmd.Parameters.AddWithValue("@VAL_AUDIO", Me.X_Vol_New)
        If Me.X_Con_Ita.State = ConnectionState.Closed Then
            Me.X_Con_Ita.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        Me.X_Con_Ita.Close()
        ' Reloading makes X_Vol_Old equal the saved level. The form then closes through
        ' btn_Uscit_Click, so FormClosing does not cancel it.
        Carica_Value()
        Me.btn_Sav.Enabled = False
        btn_Uscit_Click(sender, e)
    End Sub

    Private Sub tim_Rit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Rit.Tick
        Me.btn_Meno.Enabled = True
        Me.btn_Aumen.Enabled = True
    End Sub

    Public Sub btn_Stop_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Stop_A.Click
        ' Sends the mute command, which toggles muting and leaves lbl_Vol and the stored level
        ' unchanged.
        SendMessage(Handle, WM_APPCOMMAND, CType(&H200EB0, IntPtr), CType(APPCOMMAND_VOLUME_MUTE * &H10000, IntPtr))
    End Sub
End Class
