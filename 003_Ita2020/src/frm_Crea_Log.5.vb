' Validates a prefix typed into Txt_Pref, either alone or as "prefix/stroke part", against the
' limit in X_Impos(0). When it passes, the form looks up the country in a SQL Server Compact
' database and shows a picture chosen by prefix number. The three club boxes filter keystrokes so
' they hold only letters, and a digit typed there moves to the matching unit box.
' Txt_Pref_TextChanged fills X_Stroke, lbl_Pre_S and lbl_Pre, then calls Controllo_Prefix, which
' reads those values; Legge_Country runs only after that check passes.
Imports System.Data.SqlServerCe

Partial Public Class frm_Crea_Log
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every edit and rebuilds the prefix, stroke labels, country fields and picture from
    ''' scratch, so no earlier keystroke's state is carried over except through the shared X_
    ''' fields.
    ''' </summary>
    Private Sub Txt_Pref_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Pref.TextChanged
        If Txt_Pref.TextLength = 0 Then
            lbl_Cou_Res.Text = ""
            txt_Cou_Rtx.Text = ""
        Else
            ' Contr_Zero may raise X_Err_Zero and supply a replacement text in X_value_Z.
            ' Assigning Text raises this handler again, and the flag is then cleared so the
            ' replacement is not applied twice.
            Contr_Zero(Txt_Pref.Text)
            If X_Err_Zero Then
                Txt_Pref.Text = X_value_Z
                X_Err_Zero = False
            End If

            lbl_Avvi.Text = "Avvisi"
            ' A lone "0" is blanked. That assignment re-enters the handler through the empty-text
            ' branch, which clears the country label and text.
            If Txt_Pref.Text = "0" And Txt_Pref.TextLength < 2 Then
                Txt_Pref.Text = ""
            Else
                Dim X_Pos_Del As Integer = 0
                Dim X_Text As String = Txt_Pref.Text
                ' Zero-based index of the last character, used to read X_Last_chr.
                Dim X_Postion As Integer = Txt_Pref.TextLength - 1
                Dim X_Length As Integer = Txt_Pref.TextLength

                If Txt_Pref.TextLength > 0 Then
                    If InStr(Txt_Pref.Text, "/") Then
                        X_Stroke = True
                        ' InStr is 1-based. For "12/3", X_Pos_Del=3 and X_Pos=2, giving "12" for
                        ' X_Pref_Use and lbl_Pre_S; X_Remaing_Chr=4-3=1 gives "3" for lbl_Pre.
                        ' X_Lb(0) keeps the whole text.
                        X_Pos_Del = InStr(1, Txt_Pref.Text, "/", CompareMethod.Text)
                        ' A slash in first position means there is no prefix, so the labels are
                        ' cleared and no check or lookup runs.
                        If X_Pos_Del = 1 Then
                            lbl_Avvi.Text = "Prefix mancante prima dello Stroke"
                            lbl_Pre_S.Text = ""
                            lbl_Pre.Text = ""
                            Exit Sub
                        End If
                        Dim X_Pos As Integer = X_Pos_Del - 1
                        X_Lb(0) = Txt_Pref.Text
                        X_Pref_Use = X_Text.Substring(0, X_Pos)
                        Dim X_Remaing_Chr As Integer = X_Length - X_Pos_Del
                        lbl_Pre_S.Text = X_Pref_Use
                        lbl_Pre.Text = X_Text.Substring(X_Pos_Del, X_Remaing_Chr)
                    Else
                        ' Without a stroke the whole trimmed text fills both labels, so
                        ' Controllo_Prefix tests it through lbl_Pre.
                        X_Stroke = False
                        X_Pref_Use = Trim(Txt_Pref.Text)
                        lbl_Pre.Text = Trim(Txt_Pref.Text)
                        lbl_Pre_S.Text = Trim(Txt_Pref.Text)
                        X_Lb(0) = X_Pref_Use
                    End If

                    X_Last_chr = X_Text.Substring(X_Postion, 1)
                End If

                Dim X_Pref_2 As String = ""
                If Txt_Pref.TextLength > 0 Then X_Last_chr = X_Text.Substring(X_Postion, 1)


                ' Must follow the label assignments above, because Controllo_Prefix reads
                ' lbl_Pre_S, lbl_Pre and X_Stroke.
                Controllo_Prefix()

                If X_Error Then
                    ' Codes 1 and 2 are the over-limit cases from Controllo_Prefix; code 3 means
                    ' both sides of the stroke are equal.
                    If X_Err_Num = 1 Or X_Err_Num = 2 Then
                        lbl_Avvi.Text = "Prefix  troppo Grande"
                    Else
                        lbl_Avvi.Text = "Prefix Stroke e Prefik  non possono essere Uguali"
                    End If
                    Txt_Pref.Focus()
                Else


                    If Txt_Pref.TextLength > 0 Then
                        Legge_Country()
                    Else
                        lbl_Cou_Res.Text = ""
                    End If

                    ' X_Pref_Use is compared with 0 through VB conversion, and a zero maps to
                    ' resource "_1". Otherwise Str adds a leading space that Trim removes, so "12"
                    ' becomes "_12".
                    If X_Pref_Use = 0 Then
                        X_Pref_2 = "_1"
                    Else
                        X_Pref_2 = "_" & Trim(Str(X_Pref_Use))
                    End If

                    ' ResourceManager.GetObject returns Nothing when no resource has that name,
                    ' which leaves the picture box empty.
                    pic_2.Image = My.Resources.Resources.ResourceManager.GetObject(X_Pref_2)

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets X_Error and X_Err_Num for the caller. X_Err_Num is not reset here, so it is meaningful
    ''' only when X_Error is True.
    ''' </summary>
    Private Sub Controllo_Prefix()
        X_Error = False
        If X_Stroke Then
            ' Equality is tested first, so equal parts report code 3 even when they also exceed
            ' the limit.
            If lbl_Pre_S.Text = lbl_Pre.Text Then
                X_Error = True
                X_Err_Num = 3
                Exit Sub
            End If
            ' Only the part before the stroke is checked against X_Impos(0); the part after it is
            ' not limited here.
            If CInt(lbl_Pre_S.Text) > X_Impos(0) Then
                X_Error = True
                X_Err_Num = 1

            End If
        Else
            If CInt(lbl_Pre.Text) > X_Impos(0) Then
                X_Error = True
                X_Err_Num = 2

            End If
        End If

    End Sub

    ''' <summary>
    ''' The unit limit depends on the club: X_Impos(2) applies when the club text is exactly "AT"
    ''' (code 1), and X_Impos(3) applies otherwise (code 2).
    ''' </summary>
    Private Sub Controllo_Unit()
        X_Err_Num = 0
        X_Error = False
        If CInt(txt_Uni.Text) > X_Impos(2) And Txt_Club.Text = "AT" Then
            X_Err_Num = 1
            X_Error = True
            Exit Sub
        End If

        If CInt(txt_Uni.Text) > X_Impos(3) And Txt_Club.Text <> "AT" Then
            X_Err_Num = 2
            X_Error = True

        End If
    End Sub

    ''' <summary>
    ''' Runs query 15, built by Crea_sSQL, and copies the country name, PREF_DEL and PREFIX columns
    ''' into the form and X_Pref_Del.
    ''' </summary>
    Private Sub Legge_Country()

        Crea_sSQL(15)
        cmd = New SqlCeCommand(sSQL(15), X_Con_Dbg)

        ' Opens the connection only if it is closed. The Finally block closes it in every case, so
        ' each lookup leaves it closed.
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim reader As SqlCeDataReader = Nothing
        Try
            reader = cmd.ExecuteReader()
            ' Each row overwrites the previous values, so the last row wins. With no rows, the
            ' earlier values stay on screen.
            Do While reader.Read()
                txt_Cou_Rtx.Text = reader("COUNTRY_NAME").ToString()
                lbl_Cou_Res.Text = reader("COUNTRY_NAME").ToString()
                X_Pref_Del = reader("PREF_DEL").ToString()
                lbl_Prtx.Text = reader("PREFIX").ToString()
            Loop
        Finally
            If reader IsNot Nothing Then reader.Dispose()
            cmd.Dispose()
            X_Con_Dbg.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Places the caret after the first character with nothing selected.
    ''' </summary>
    Private Sub Txt_Club_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Club.GotFocus
        Txt_Club.SelectionStart = 1
        Txt_Club.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Key filter: the character is upper-cased, and any rejected key is replaced with character 0
    ''' instead of being typed.
    ''' </summary>
    Private Sub Txt_Club_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Club.KeyPress
        Dim n As Short
        Dim c As String
        e.KeyChar = UCase(e.KeyChar)
        'Reading an initial Keycode as a SHORT 
        n = Asc(e.KeyChar)

        ' Enter on an empty box is dropped and focus stays here. With text present, Enter moves to
        ' the unit box.
        If n = 13 And Txt_Club.TextLength = 0 Then
            n = 0
            e.KeyChar = Chr(n)
            Exit Sub
        End If
        If n = 13 And Txt_Club.TextLength > 0 Then
            n = 0
            e.KeyChar = Chr(n)
            txt_Uni.Focus()
            Exit Sub
        End If

        ' Backspace passes only when there is text. On an empty box it falls through to the final
        ' Else and is dropped.
        If n = 8 And Txt_Club.TextLength > 0 Then
            e.KeyChar = Chr(n)
            Exit Sub
        End If

        ' After UCase, only codes 65–90 (A–Z) are typed.
        If n > 64 And n < 91 Then
            e.KeyChar = Chr(n)
            Exit Sub
        End If
        ' Codes 49–57 are '1' to '9', so '0' is excluded. Typing "3" here moves focus to txt_Uni
        ' and replaces its text with "3".
        If n > 48 And n < 58 Then
            c = Chr(n)
            n = 0
            txt_Uni.Focus()
            txt_Uni.Text = c
            e.KeyChar = Chr(n)
            Exit Sub
        Else
            n = 0
            e.KeyChar = Chr(n)

        End If
    End Sub

    Private Sub Txt_Club_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Club.TextChanged
        ' X_Lb(1) mirrors the club text, just as X_Lb(0) holds the prefix text.
        X_Lb(1) = Txt_Club.Text
    End Sub

    ''' <summary>
    ''' With fewer than two characters the caret goes to the end; otherwise all text is selected so
    ''' the next key replaces it.
    ''' </summary>
    Private Sub Txt_Club_M1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Club_M1.GotFocus
        If Txt_Club_M1.TextLength < 2 Then
            Txt_Club_M1.SelectionLength = 0
            Txt_Club_M1.SelectionStart = Txt_Club_M1.TextLength
        Else
            Txt_Club_M1.SelectionStart = 0
            Txt_Club_M1.SelectionLength = Txt_Club_M1.TextLength
        End If
    End Sub

    ''' <summary>
    ''' Same filter as Txt_Club_KeyPress, but Enter and digits go to txt_Uni_M1.
    ''' </summary>
    Private Sub Txt_Club_M1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Club_M1.KeyPress
        Dim n As Short
        Dim c As String
        e.KeyChar = UCase(e.KeyChar)
        'Reading an initial Keycode as a SHORT 
        n = Asc(e.KeyChar)

        If n = 13 And Txt_Club_M1.TextLength = 0 Then
            n = 0
            e.KeyChar = Chr(n)
            Exit Sub
        End If
        If n = 13 And Txt_Club_M1.TextLength > 0 Then
            n = 0
            e.KeyChar = Chr(n)
            txt_Uni_M1.Focus()
            Exit Sub
        End If

        If n = 8 And Txt_Club_M1.TextLength > 0 Then
            e.KeyChar = Chr(n)
            Exit Sub
        End If

        If n > 64 And n < 91 Then
            e.KeyChar = Chr(n)
            Exit Sub
        End If
        If n > 48 And n < 58 Then
            c = Chr(n)
            n = 0
            txt_Uni_M1.Focus()
            txt_Uni_M1.Text = c
            e.KeyChar = Chr(n)
            Exit Sub
        Else
            n = 0
            e.KeyChar = Chr(n)

        End If
    End Sub

    Private Sub Txt_Club_M1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Club_M1.TextChanged

    End Sub

    ''' <summary>
    ''' Same caret and selection rule as Txt_Club_M1_GotFocus.
    ''' </summary>
    Private Sub Txt_Club_M2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Club_M2.GotFocus
        If Txt_Club_M2.TextLength < 2 Then
            Txt_Club_M2.SelectionLength = 0
            Txt_Club_M2.SelectionStart = Txt_Club_M2.TextLength
        Else
            Txt_Club_M2.SelectionStart = 0
            Txt_Club_M2.SelectionLength = Txt_Club_M2.TextLength
        End If
    End Sub

    ''' <summary>
    ''' Same filter as Txt_Club_KeyPress, but Enter and digits go to txt_Uni_M2.
    ''' </summary>
    Private Sub Txt_Club_M2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Club_M2.KeyPress
        Dim n As Short
        Dim c As String
        e.KeyChar = UCase(e.KeyChar)
        'Reading an initial Keycode as a SHORT 
        n = Asc(e.KeyChar)

        If n = 13 And Txt_Club_M2.TextLength = 0 Then
            n = 0
            e.KeyChar = Chr(n)
            Exit Sub
        End If
        If n = 13 And Txt_Club_M2.TextLength > 0 Then
            n = 0
            e.KeyChar = Chr(n)
            txt_Uni_M2.Focus()
            Exit Sub
        End If

        If n = 8 And Txt_Club_M2.TextLength > 0 Then
            e.KeyChar = Chr(n)
            Exit Sub
        End If

        If n > 64 And n < 91 Then
            e.KeyChar = Chr(n)
            Exit Sub
        End If
        If n > 48 And n < 58 Then
            c = Chr(n)
            n = 0
            txt_Uni_M2.Focus()
            txt_Uni_M2.Text = c
            e.KeyChar = Chr(n)
            Exit Sub
        Else
            n = 0
            e.KeyChar = Chr(n)

        End If
    End Sub

    Private Sub Txt_Club_M2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Club_M2.TextChanged

    End Sub
End Class
