Imports System.Data
Imports System.Data.SqlServerCe

Public Class frm_Info
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")      '.sdf
    Dim X_Con_Naz As New SqlCeConnection("Data Source=|DataDirectory|\Naz.db.sdf;Password=YOUR_DB_PASSWORD")         '.sdf

    ''' <summary>
    ''' Set to True only by btn_Exi_Click; FormClosing checks it to let a user close go through.
    ''' </summary>
    Dim X_Esci As Boolean
    ''' <summary>
    ''' Crea_sSQl fills only indexes 0 to 2, each with the query for its case number.
    ''' </summary>
    Dim sSQL(5) As String
    Dim cmd As SqlCeCommand
    Dim myDA As SqlCeDataAdapter
    Dim myDataSet As DataSet
    Dim X_Agg_t As String
    Dim X_OSBit As Integer

    Dim X_Form_Num As Integer = 21

    Private Sub frm_Info_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        X_Con_Naz.Close()
        X_Con_Dbg.Close()

        Dispose()
    End Sub

    Private Sub frm_Info_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only UserClosing is blocked, so clicking the title-bar X before the button or timer does
        ' nothing, while other close reasons pass.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Info_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
    End Sub

    Private Sub frm_Info_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim X_SO64 As Boolean = False

        ' Reports the operating system, not the process, so a 32-bit process on 64-bit Windows
        ' still shows 64.
        X_SO64 = Environment.Is64BitOperatingSystem

        If X_SO64 = True Then
            X_OSBit = 64
        Else
            X_OSBit = 32
        End If

        pic_Ini.Image = My.Resources.Resources.AT_Logo_01
        Pic_Logo.Image = My.Resources.Resources.at_spirit_02
        btn_Exi.Image = My.Resources.Resources.Exit_07

        ' The readers run before Assegna_Stringhe so any values they load are ready when the
        ' labels are built.
        Legge_Date_Contest()
        Legge_Aggior()
        Assegna_Stringhe()
        ' Enabled last, so the countdown starts only after the labels are filled.
        tim_Exit.Enabled = True
    End Sub

    Private Sub frm_Info_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LocationChanged
    End Sub

    Private Sub frm_Info_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint

        If X_Color = True Then
            ' The vertical gradient runs from yellow at the top to lime at Me.Height.
            Using myBrush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.Yellow, Color.Lime)
                e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
            End Using
        End If
    End Sub

    Private Sub frm_Info_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.SizeChanged
        ' Forces Paint so the gradient is redrawn to the new size.
        Me.Invalidate()
    End Sub

    Private Sub Crea_sSQl(ByVal X_Sc As Integer)
        ' -------------------------------------- Crea le stringhe SQL per la lettura dei valori
        Select Case X_Sc

            Case 0 '   Legge stato file  agg 
                sSQL(0) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 0"

            Case 1 ' Legge valori date Contest
                sSQL(1) = "SELECT * FROM CONTEST_DATE "

            Case 2 '   Legge data Contest agg
                sSQL(2) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 2"

        End Select
    End Sub

    Private Sub Assegna_Stringhe()

        lbl_Cont.Text = "Contest Italia ed Italiani"
        ' Str puts a leading space before a positive number, so Str(2020) gives " 2020" and Trim
        ' removes it.
        Lbl_Cont_1.Text = "All'Estero " & Trim(Str(X_Anno))

        lbl_Copy.Text = My.Application.Info.Copyright
        ' Str is not trimmed here, so 64 gives "S.O. Ver.  64 Bit" with a double space.
        lbl_So.Text = "S.O. Ver. " & Str(X_OSBit) & " Bit  "
        lbl_Version.Text = "Versione: " & lbl_Version.Text & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor _
                   & "." & My.Application.Info.Version.MinorRevision & " Build " & My.Application.Info.Version.Build
        lbl_Regist.Text = "Registrato a: " & X_first_Call & " " & X_First_Oper

        lbl_agg.Text = "Aggiornamento n° " & X_Agg_Num
    End Sub

    Private Sub tim_Exit_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tim_Exit.Tick
        ' Disabled first so the close runs only once.
        tim_Exit.Enabled = False
        btn_Exi_Click(sender, e)
    End Sub

    Private Sub btn_Exi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Exi.Click
        ' Set before Close so FormClosing does not cancel it.
        X_Esci = True

        Me.Close()
    End Sub

End Class
