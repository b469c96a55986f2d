''' <summary>
''' Shows a warning form whose message is read from the resources, chosen by an index offset by
''' X_Lang_V, and which closes only through its exit button. btn_Exit sets X_Esci before calling
''' Close, so the FormClosing handler lets that close through. Once closed, the form disposes
''' itself. When X_Color is set, the background is painted as a yellow-to-red gradient that is
''' redrawn on every resize. The help button opens a web page.
''' </summary>
Public Class frm_Avvisi

    ''' <summary>
    ''' Stays False until the exit button is clicked.
    ''' </summary>
    Dim X_Esci As Boolean
    Private Sub frm_Avvisi_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Cancels every close by the user unless X_Esci is set, so Alt+F4 and other closes are ignored.
    ''' </summary>
    Private Sub frm_Avvisi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not X_Esci AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_Avvisi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub


    Private Sub frm_Avvisi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Assegna_Stringhe()

    End Sub


    Private Sub frm_Avvisi_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub frm_Avvisi_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        If X_Color Then
            Dim daColor As Color = Color.Yellow
            Dim aColor As Color = Color.Red
            ' The gradient runs from yellow at the top to red at the bottom, over the form's full
            ' height.
            Using lgb As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), daColor, aColor)
                e.Graphics.FillRectangle(lgb, 0, 0, Me.Width, Me.Height) 'Il tratto iniziale fa capire in che posizione si deve 
            End Using
        End If


    End Sub

    Private Sub frm_Avvisi_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a full repaint so the gradient stretches to the new height, not only over newly
        ' exposed areas.
        Me.Invalidate()
    End Sub


    Private Sub Assegna_Stringhe()
        lbl_Tit_Avv.Text = "ATTENZIONE"
        ' Str puts a leading space before positive numbers and Trim$ removes it, so X_Lang_V = 2
        ' gives the resource name "String75".
        lbl_Avv_Avv.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim$(Str(73 + X_Lang_V)))
        btn_Exit.Text = "Uscita"
    End Sub
 
    Private Sub btn_Exit_Click(sender As System.Object, e As System.EventArgs) Handles btn_Exit.Click
        ' The flag must be set before Close, or FormClosing cancels this close.
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub btn_Help_Click(sender As System.Object, e As System.EventArgs) Handles btn_Help.Click

        System.Diagnostics.Process.Start("https://www.helpdesk.example/index.php/help-installazione-install")
    End Sub

End Class
