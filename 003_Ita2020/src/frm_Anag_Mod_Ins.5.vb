' Handles hover, click, key and selection events for part of this form. Tooltips switch between an
' enabled and a "Non" text depending on whether a label reads "Y". Clicking a label stores the
' prefix number in X_Pref_C and then calls Legge_Country(1). The year list only accepts picks from
' its items, and each pick shows X_Anno minus the chosen year.
Partial Public Class frm_Anag_Mod_Ins
    Inherits System.Windows.Forms.Form

    Private Sub lbl_Ita_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Ita.MouseHover
        Dim toolStr6 As String = "Abilitato al Contest Italia ed Italiani all'estero"
        Dim toolStr7 As String = "Non " + toolStr6
        If lbl_Ita.Text = "Y" Then
            toolTip7.SetToolTip(lbl_Ita, toolStr6)
        Else
            toolTip7.SetToolTip(lbl_Ita, toolStr7)
        End If
    End Sub

    Private Sub lbl_Naz_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Naz.MouseHover
        Dim toolStr6 As String = "Ailitato al Contest Nazionale"
        Dim toolStr7 As String = "Non " + toolStr6
        If lbl_Naz.Text = "Y" Then
            toolTip6.SetToolTip(lbl_Naz, toolStr6)
        Else
            toolTip6.SetToolTip(lbl_Naz, toolStr7)
        End If
    End Sub

    Private Sub btn_Abil_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Abil.MouseHover
        Dim toolStr6 As String = "Controllo Abilitazioni"
        toolTip6.SetToolTip(btn_Abil, toolStr6)
    End Sub

    Private Sub btn_Delet_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delet.MouseHover
        Dim toolStr6 As String = "Elimina Record"
        toolTip6.SetToolTip(btn_Delet, toolStr6)
    End Sub

    Private Sub lbl_Coun_Res_I_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Coun_Res_I.Click
        ' CInt needs numeric text in txt_Pref_I; empty or non-numeric text raises an exception
        ' before Legge_Country runs.
        X_Pref_C = CInt(txt_Pref_I.Text)
        Legge_Country(1)
    End Sub

    Private Sub cmb_Anni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Anni.KeyPress
        Dim Key_time As Int16 = CShort(Asc(e.KeyChar))
        ' Replacing every typed character with Chr(0) discards it, so the year can only be chosen
        ' from the list.
        Key_time = 0
        e.KeyChar = Chr(Key_time)
    End Sub

    Private Sub cmb_Anni_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Anni.SelectedIndexChanged
        ' For example, X_Anno 2020 with 1995 selected gives 25; Str adds a leading space for
        ' positive numbers and Trim removes it.
        lbl_Anz.Text = Trim(Str(X_Anno - CInt(cmb_Anni.Text)))
    End Sub


End Class
