' Event handlers for a log form's selectors. Picking a date compares it with the first two entries
' of X_Date_I and calls Carica_Cmb_Date with 1, 2 or 3. For the first two entries it then fills
' the hour and minute combos from X_Ora and X_Minut. The three KeyPress handlers replace typed
' keys, and the menu item opens the volume dialog modally.
Partial Public Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form

    Private Sub cmb_Date_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Date.SelectedIndexChanged
        Dim M_Minut As String
        Dim M_Ora As String
        Dim M_Ora2 As String
        Dim M_Minut2 As String
        ' X_Minut and X_Ora are read only after Carica_Cmb_Date has run, so whatever that call
        ' leaves in them is what gets shown.
        If cmb_Date.Text = X_Date_I(0) Then
            Carica_Cmb_Date(1)
            M_Minut = X_Minut
            ' A one-character value gets a leading zero, so "7" becomes "07" and matches two-digit
            ' entries; "12" is left as is.
            If Len(Trim(M_Minut)) = 1 Then
                M_Minut = "0" + M_Minut
            End If
            cmb_Time.Text = M_Minut
            M_Ora = X_Ora
            If Len(Trim(M_Ora)) = 1 Then
                M_Ora = "0" + M_Ora
            End If
            cmb_Ora.Text = M_Ora
        ElseIf cmb_Date.Text = X_Date_I(1) Then
            Carica_Cmb_Date(2)
            M_Minut2 = X_Minut
            If Len(Trim(M_Minut2)) = 1 Then
                M_Minut2 = "0" + M_Minut2
            End If
            cmb_Time.Text = M_Minut2
            M_Ora2 = X_Ora
            If Len(Trim(M_Ora2)) = 1 Then
                M_Ora2 = "0" + M_Ora2
            End If
            cmb_Ora.Text = M_Ora2
        Else
            ' Any other date, including an empty selection, only reloads with 3 and leaves hour
            ' and minute untouched.
            Carica_Cmb_Date(3)
        End If
    End Sub

    Private Sub cmb_Ora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Ora.KeyPress
        Dim KeyAscii As Short
        e.KeyChar = UCase(e.KeyChar)
        KeyAscii = CShort(Asc(e.KeyChar))
        ' Each key becomes Chr(0), the null character, in place of what was typed.
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub cmb_Ora_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Ora.SelectedIndexChanged

    End Sub

    Private Sub cmb_Time_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Time.KeyPress
        Dim KeyAscii As Short
        e.KeyChar = UCase(e.KeyChar)
        KeyAscii = CShort(Asc(e.KeyChar))
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub cmb_Time_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Time.SelectedIndexChanged

    End Sub

    Private Sub cmb_Mode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmb_Mode.KeyPress
        Dim KeyAscii As Short
        e.KeyChar = UCase(e.KeyChar)
        KeyAscii = CShort(Asc(e.KeyChar))
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub cmb_Mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Mode.SelectedIndexChanged
        ' The label always mirrors the mode currently chosen.
        lbl_Mode.Text = cmb_Mode.Text
    End Sub

    Private Sub ControlloVolumeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ControlloVolumeToolStripMenuItem.Click
        My.Forms.frm_Volume.ShowDialog()
    End Sub
End Class
