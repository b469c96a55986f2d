' Startup form that works out where today falls against a day-of-year window, shows this on its
' labels, and then closes itself when its timer fires. Load records the OS bitness and calls
' Legge_Date_Contest, then Calcolo_Giorni. The X_Fuori_Term value that Calcolo_Giorni leaves picks
' green or red images on three other forms. Only then does Assegna_Stringhe fill the text labels,
' which is why it can use X_OSBit. Only the timer tick sets X_Esci, so the user cannot close the
' form earlier, while the stop button ends the whole application at once.
Imports System.Data.SqlServerCe
Imports System.Drawing.Drawing2D

Public Class frm_Init

    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Con_Naz As New SqlCeConnection("Data Source=|DataDirectory|\Naz.db.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Esci As Boolean

    Private sSQL As String() = New String(5) {}
    Private cmd As SqlCeCommand

    Private myDA As SqlCeDataAdapter
    Private myDataSet As DataSet

    Private X_Agg_t As String
    Private X_OSBit As Integer
    Private X_Form_Num As Integer = 1
    Dim X_Lab As String = "Aggiornamento n° "

    Private Sub frm_Init_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' The form-level connections are released here, once the form has actually closed.
        X_Con_Naz.Dispose()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub frm_Init_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Any close by the user is cancelled until X_Esci is set, and only the timer tick sets it, so other
        ' close requests are ignored until then.
        If X_Esci = False AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Return
        End If

    End Sub

    Private Sub frm_Init_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Environment.Is64BitOperatingSystem = True Then
            X_OSBit = 64
        Else
            X_OSBit = 32
        End If

        Legge_Date_Contest()

        pic_Ini.Image = My.Resources.Resources.AT_Logo_01

        tn_Exi.Image = My.Resources.Resources.stop_32

        Calcolo_Giorni()

        ' Only "N" gives green and hides the countdown labels; both "Ya" and "Yd" show them and
        ' use red.
        If X_Fuori_Term = "N" Then
            lbl_Day.Visible = False
            lbl_Desc.Visible = False
            frm_Log_Ita.tst_Ok.Image = My.Resources.Resources.Verde_2
            Frm_Log_Ita_Sit.tst_Ok.Image = My.Resources.Resources.Verde_2
            frm_Main.tst_Abil.Image = My.Resources.Resources.Verde_2
        Else
            lbl_Day.Visible = True
            lbl_Desc.Visible = True
            frm_Log_Ita.tst_Ok.Image = My.Resources.Resources.Rosso_1
            Frm_Log_Ita_Sit.tst_Ok.Image = My.Resources.Resources.Rosso_1
            frm_Main.tst_Abil.Image = My.Resources.Resources.Rosso_1
        End If

        Assegna_Stringhe()

        ' The timer starts last, so the close it triggers always comes after all the setup above.
        tim_Exit.Enabled = True

    End Sub

    Private Sub frm_Init_LocationChanged(sender As System.Object, e As System.EventArgs) Handles Me.LocationChanged
    End Sub

    Private Sub frm_Init_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' X_Color is a shared flag; when it is False the form keeps its default background.
        If X_Color = True Then

            Dim Col_1 As Color
            Dim Col_2 As Color
            Dim myLinearGradientBrush1 As LinearGradientBrush

            Col_1 = Drawing.Color.Yellow
            Col_2 = Drawing.Color.Lime

            Dim point1 As New Point(0, 0)
            ' Both points share x = 0, so the gradient runs vertically, yellow at the top to lime
            ' at the bottom.
            Dim point2 As New Point(0, Me.Height)

            myLinearGradientBrush1 = New LinearGradientBrush(point1, point2, Col_1, Col_2)

            e.Graphics.FillRectangle(myLinearGradientBrush1, 0, 0, Me.Width, Me.Height)
            myLinearGradientBrush1.Dispose()

        End If

    End Sub

    Private Sub frm_Init_SizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.SizeChanged

        ' The brush spans Me.Height, so a resize must repaint the whole form to stretch the
        ' gradient.
        Me.Invalidate()

    End Sub

    Private Sub Assegna_Stringhe()

        Data_Time()

        lbl_Cont.Text = "Contest Italia ed"

        Lbl_Cont_1.Text = "Italiani all'estero " & Trim(Str(X_Anno))

        lbl_Copy.Text = My.Application.Info.Copyright

        lbl_So.Text = "Sistema Operativo " & Str(X_OSBit) & " Bit  "
        lbl_Version.Text = "Versione: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.MinorRevision & " Build " & My.Application.Info.Version.Build

        lbl_Regist.Text = "Registrato a: " & X_first_Call & " " & X_First_Oper

        lbl_agg.Text = X_Lab & " " & X_Agg_Num

    End Sub


    Public Sub Calcolo_Giorni()

        Dim X_Day As Integer
        Dim X_Ora_Calcc As Integer

        X_Day = DateTime.Now.DayOfYear

        ' Reset to "N" (inside the window) on each call. "Ya" means before the start and "Yd"
        ' means after the end. Load reads this value right after this call to choose the
        ' indicator images.
        X_Fuori_Term = "N"

        ' With X_Day_Ini = 100 and today at day 95, the label reads "- 5" and the state is "Ya".
        If X_Day < X_Day_Ini Then

            lbl_Desc.Text = "Giorni"
            lbl_Day.Text = "- " & Trim(Str(X_Day_Ini - X_Day))
            X_Fuori_Term = "Ya"

        ElseIf X_Day > X_Day_Out Then

            lbl_Desc.Text = "Giorni"
            ' This count is taken from X_Day_Ini: with start 100, end 110 and today 115, it reads
            ' "+ 15".
            lbl_Day.Text = "+ " & Trim(Str(X_Day - X_Day_Ini))
            X_Fuori_Term = "Yd"

        Else

            ' Both times are compared as integers, so on the start day the window only opens once
            ' X_Time_Cod reaches X_Time_I(0).
            If X_Day = X_Day_Ini And CInt(X_Time_I(0)) > CInt(X_Time_Cod) Then

                '  è il giorno di ingresso ma non controlla l'ora

                lbl_Day.Visible = True
                lbl_Desc.Visible = True

                ' The first two characters of the start time are taken as its hour.
                X_Ora_Calcc = X_Time_I(0).Substring(0, 2)

                ' If those characters give 14 and X_Ora is 11, the label shows "- 3" Ore. With
                ' X_Ora at 13 the difference is 1, so it shows 60 - X_Minut minutes instead.
                If X_Ora_Calcc - X_Ora > 1 Then

                    lbl_Desc.Text = "Ore"
                    lbl_Day.Text = "- " & Trim(Str(X_Ora_Calcc - X_Ora))

                Else

                    lbl_Desc.Text = "Minuti"
                    lbl_Day.Text = "- " & Trim(Str(60 - X_Minut))

                End If

                X_Fuori_Term = "Ya"

            End If

            ' On the last day, once X_Time_Cod passes the end time X_Time_I(1), the state becomes
            ' "Yd".
            If X_Day = X_Day_Out And CInt(X_Time_I(1)) < CInt(X_Time_Cod) Then

                '  è il giorno di scadenza ma non controlla l'ora

                lbl_Day.Visible = False
                lbl_Desc.Visible = False

                X_Fuori_Term = "Yd"

            End If

        End If

    End Sub

    Private Sub tim_Exit_Tick(sender As System.Object, e As System.EventArgs) Handles tim_Exit.Tick

        ' The timer is stopped first so it cannot tick again, and X_Esci is set before Close so
        ' FormClosing lets the close through.
        tim_Exit.Enabled = False
        X_Esci = True
        Me.Close()

    End Sub

    Private Sub tn_Exi_Click(sender As System.Object, e As System.EventArgs) Handles tn_Exi.Click

        End

    End Sub

End Class
