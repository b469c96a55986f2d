' Handles the insert-or-modify form for one registry record: keyboard filters on the key and
' address boxes, a search button and a save button. The prefix, club and unit boxes hand focus to
' each other as characters arrive, and Enter in the unit box runs the search. The search sets the
' mode through the shared flags X_Modif, X_Insert and X_Riprist. The save button then follows
' those flags and the X_Delet flag, either to save, to run the restore command or to validate and
' save. X_Last_chr and X_Nome are refreshed on every change of the name box and read by its key
' filter.
Imports System.Data.SqlServerCe
Partial Public Class frm_Anag_Mod_Ins
    Inherits System.Windows.Forms.Form


    Private Sub btn_Salv_02_Click(sender As Object, e As EventArgs) Handles btn_Salv_02.Click
        ' Exactly one of three paths runs: a pending delete, a pending restore armed by the
        ' search, or a normal validated save. Delete is checked first, so it wins if both flags
        ' are set.
        If X_Delet = True Then
            Salva_Mod_Ins()
            X_Delet = False
            lbl_Avvi_I.Text = "Nominativo Eliminato - Allineamento DataBase in Corso"
            ' The timer starts before Allinea_Log runs, so the status message stays visible while
            ' that call works.
            tim_Ritar.Enabled = True
            Allinea_Log()
        ElseIf X_Riprist = True Then
            Crea_sSQL(2)
            ' The connection is opened only when closed and is closed straight after the single
            ' non-query. Any other state is left as found until Close.
            X_Cmd = Crea_Cmd(sSQL(2), X_Con_Dbg)
            If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
            X_Cmd.ExecuteNonQuery()
            X_Con_Dbg.Close()
            X_Riprist = False
            ' Clearing X_Riprist before calling the search again lets that call pick its own mode
            ' instead of re-arming the restore.
            btn_Find_M_Click(sender, e)
        Else
            x_Error = False
            ' Controllo_Errori is expected to set x_Error and x_Err_Num. Each code below shows its
            ' own message and moves focus to the field at fault.
            Controllo_Errori()
            If x_Error = True Then
                Select Case x_Err_Num


                    Case 1
                        lbl_Avvi_I.Text = "Nome Operatore Mancante o troppo Corto"
                        txt_Oper_I.Focus()
                    Case 2
                        lbl_Avvi_I.Text = "Genere MF Mancante od errato"
                        txt_Gen_I.Focus()
                    Case 3
                        lbl_Avvi_I.Text = "Il campo Italiano all'estero è vuoto od errato"
                        txt_Ita_Est_I.Focus()
                    Case 4
                        lbl_Avvi_I.Text = "Provincia RES  Mancante Inserire XX se sconosciuta"
                        cmb_Pvre.Focus()
                    Case 5
                        lbl_Avvi_I.Text = "Provincia RTX  Mancante Inserire XX se sconosciuta"
                        cmb_Pvrt.Focus()
                    Case 6
                        lbl_Avvi_I.Text = "Prefix Mancante o Errato"
                        cmb_Country_I.Focus()
                    Case 7
                        ' Codes 7 and 8 show a message only when the combo is empty. Otherwise the
                        ' save is still refused, but the label does not change.
                        If cmb_Zon.Text = "" Then
                            lbl_Avvi_I.Text = "Zona mancante od Errata"
                            cmb_Zon.Focus()
                        End If

                    Case 8
                        If cmb_Anni.Text = "" Then
                            lbl_Avvi_I.Text = "Anno Mancante od Errato"
                            cmb_Anni.Focus()
                        End If
                    ' Codes missing from this list (9 to 11, or any other) block the save without
                    ' showing a message.
                    Case 12
                        lbl_Avvi_I.Text = "Email - Non corrispondenti"
                        txt_Ema_1_I.Focus()
                End Select
            Else
                Assegna_Modif_Insert()
                Salva_Mod_Ins()
                ' On success the form is cleared through the clear button's handler. X_Backup is
                ' left True for code elsewhere to act on.
                X_Backup = True
                btn_Clear_I_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub btn_Abil_Click(sender As Object, e As EventArgs) Handles btn_Abil.Click
        Assegna_Abilitazioni(txt_Pref_I.Text, txt_Club_I.Text, txt_Uni_I.Text, txt_Ita_Est_I.Text, lbl_Onor.Text)

    End Sub

    Public Sub btn_Find_M_Click(sender As Object, e As EventArgs) Handles btn_Find_M.Click
        ' A "Y" in X_Pref_Del refuses one search and is reset to "N", so the next attempt goes
        ' through unless something sets it again.
        If X_Pref_Del = "Y" Then
            X_Pref_Del = "N"
            lbl_Avvi_I.Text = "Prefix Eliminato/Annullato _ Impossibile Proseguire"
            txt_Pref_I.Focus()
        Else
            ' When any key part is empty, focus goes to the first empty one in the order prefix,
            ' club, unit, and the search stops.
            If txt_Pref_I.TextLength = 0 Or txt_Club_I.TextLength = 0 Or txt_Uni_I.TextLength = 0 Then
                If txt_Pref_I.TextLength = 0 Then
                    txt_Pref_I.Focus()
                    Exit Sub
                End If
                If txt_Club_I.TextLength = 0 Then
                    txt_Club_I.Focus()
                    Exit Sub
                End If
                If txt_Uni_I.TextLength = 0 Then
                    txt_Uni_I.Focus()
                    Exit Sub
                End If


            Else
                ' An AT unit above the X_Impos(2) limit is refused before the lookup. CInt expects
                ' the box to hold digits only, which the unit key filter enforces for typed input.
                If CInt(txt_Uni_I.Text) > X_Impos(2) And txt_Club_I.Text = "AT" Then
                    lbl_Avvi_I.Text = "Numero Unità AT Onorario Errato"
                    txt_Uni_I.Focus()

                    Exit Sub
                End If

            End If
            btn_Find_M.Enabled = False
            ' The lookup key is the three parts joined with no separator, e.g. "165" & "AT" &
            ' "2500" gives "165AT2500".
            X_St_Cer = txt_Pref_I.Text & txt_Club_I.Text & txt_Uni_I.Text
            lbl_Call_M2.Text = X_St_Cer
            Legge_Dir()

            ' After Legge_Dir, a value of "N" in X_Old_S(20) or "Y" in X_Old_S(22) locks editing.
            ' It also arms X_Riprist, so the next press of the save button runs the restore path.
            If X_Old_S(20) = "N" Or X_Old_S(22) = "Y" Then
                btn_Delet.Enabled = False
                btn_Abil.Enabled = False

                btn_Salv_02.Enabled = False
                X_Riprist = True

                lbl_Avvi_I.ForeColor = Color.Red
                lbl_Avvi_I.Text = If(X_Old_S(22) = "Y", "Nominativo Eliminato/Annullato", "Numero Unità AT Onorario Errato") & vbCr & "Impossibile Proseguire"


                btn_Clear_I.Focus()

            Else

                ' The honorary flag is worked out only if nothing filled it yet. For AT, units
                ' strictly between 2000 and 3000 give "Y": 2500 gives "Y", while 3000 and 2000
                ' give "N".
                If lbl_Onor.Text = "" Then
                    lbl_Onor.Text = "N"

                    If txt_Club_I.Text = "AT" Then
                        If CInt(txt_Uni_I.Text) > 2000 And CInt(txt_Uni_I.Text) < 3000 Then lbl_Onor.Text = "Y"
                    End If
                End If
                If X_Modif = True Then
                    ' Going by the messages shown, x_Error False here means no record was found.
                    ' The form then switches to insert mode and calls itself again, and that call
                    ' takes the X_Insert branch below.
                    If x_Error = False Then
                        txt_Pref_I.Enabled = False
                        txt_Club_I.Enabled = False
                        txt_Uni_I.Enabled = False
                        btn_Find_M.Enabled = False
                        X_Modif = False
                        X_Insert = True
                        '  se non esiste

                        lbl_Avvi_I.Text = "Nominativo non presente - è possibile inserirlo"
                        lbl_Ins_Mod.Text = "Anagrafica  Inserimento"
                        lbl_Op.Visible = False
                        btn_Delet.Enabled = False
                        Assegna_Abilitazioni(txt_Pref_I.Text, txt_Club_I.Text, txt_Uni_I.Text, txt_Ita_Est_I.Text, lbl_Onor.Text)
                        Refresh()
                        ' The recursive call runs Legge_Dir again with the same key before the
                        ' insert branch sets its defaults.
                        btn_Find_M_Click(sender, e)
                    Else
                        txt_Pref_I.Enabled = False
                        txt_Club_I.Enabled = False
                        txt_Uni_I.Enabled = False
                        btn_Find_M.Enabled = False
                        ' Found while in modify mode: the stored values are loaded and the key
                        ' boxes stay locked, so the key cannot change under an edit.
                        Assegna_Old()
                        btn_Abil.Visible = True
                        btn_Delet.Enabled = True
                        X_Modif = True
                        X_Insert = False
                        txt_Oper_I.Focus()

                    End If
                ElseIf X_Insert = True Then

                    '  Inserimento
                    If x_Error = True Then
                        txt_Pref_I.Enabled = False
                        txt_Club_I.Enabled = False
                        txt_Uni_I.Enabled = False
                        X_Modif = True
                        X_Insert = False
                        '  se  esiste
                        lbl_Avvi_I.Text = "Nominativo già Presente - E' possibile modificarlo"
                        lbl_Ins_Mod.Text = "Anagrafica - Modifiche Abilitate"
                        Assegna_Old()
                        btn_oper_I.Visible = False
                        lbl_Op.Visible = True
                        btn_Delet.Enabled = True

                        Refresh()
                        txt_Oper_I.Focus()

                    Else
                        Assegna_Abilitazioni(txt_Pref_I.Text, txt_Club_I.Text, txt_Uni_I.Text, txt_Ita_Est_I.Text, lbl_Onor.Text)

                        If txt_Club_I.Text = "AT" Then lbl_At_I.Text = "A" Else lbl_At_I.Text = "N"

                        If txt_Club_I.Text = "AT" Then
                            ' Unlike the check above, this sets "Y" for any AT unit above 2000
                            ' with no upper bound, so 3500 gives "Y" here.
                            If CInt(txt_Uni_I.Text) > 2000 Then lbl_Onor.Text = "Y"
                        Else
                            lbl_Onor.Text = "N"
                        End If
                        ' The year combo defaults to X_Anno as text. Trim drops the leading blank
                        ' that Str adds for positive numbers.
                        cmb_Anni.Text = Trim(Str(X_Anno))
                        txt_Oper_I.Focus()

                    End If
                End If


            End If
        End If

    End Sub

    Private Sub txt_Pref_I_GotFocus(sender As Object, e As EventArgs) Handles txt_Pref_I.GotFocus
        ' Moving the caret to the end lets typing continue the prefix instead of replacing a
        ' selection.
        If txt_Pref_I.TextLength > 0 Then

            txt_Pref_I.SelectionStart = txt_Pref_I.TextLength
            txt_Pref_I.SelectionLength = 0

        End If

    End Sub

    Private Sub txt_Pref_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Pref_I.KeyPress
        Dim X_Ch As String
        ' Keys are upper-cased first, so the letter range checked below (codes 65 to 90) also
        ' covers lower-case input.
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Tasto As Int16
        X_Tasto = Asc(e.KeyChar)
        ' A leading zero is dropped, because replacing KeyChar with Chr(0) makes the box ignore
        ' the key.
        If e.KeyChar = "0" And txt_Pref_I.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        End If

        ' Enter skips the club box when it already holds "AT" and goes straight to the unit box.
        If X_Tasto = 13 And txt_Pref_I.TextLength > 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

            If txt_Club_I.Text = "AT" Then
                txt_Uni_I.Focus()
            Else
                txt_Club_I.Focus()
            End If

            Exit Sub

        End If
        If X_Tasto = 13 And txt_Pref_I.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)


            Exit Sub

        End If

        If X_Tasto = 8 And txt_Pref_I.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)


            Exit Sub

        End If
        ' The asterisk is a shortcut: it fills the club box with "AT" and jumps to the unit box.
        If X_Tasto = 42 And txt_Pref_I.TextLength > 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            txt_Club_I.Text = "AT"
            txt_Uni_I.Focus()

            Exit Sub

        End If
        ' A letter ends the prefix. It is moved into the club box as that box's first character
        ' and is not added to the prefix.
        If (X_Tasto > 64 And X_Tasto < 91) Then
            X_Ch = Chr(X_Tasto)
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            txt_Club_I.Text = X_Ch
            txt_Club_I.Focus()


            Exit Sub
        End If

        ' Only digits remain accepted. Anything else, including Backspace on an empty box, is
        ' discarded.
        If (X_Tasto > 47 And X_Tasto < 58) Then
            e.KeyChar = Chr(X_Tasto)

        Else
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

            Exit Sub
        End If
    End Sub

    Private Sub txt_Pref_I_QueryAccessibilityHelp(sender As Object, e As QueryAccessibilityHelpEventArgs) Handles txt_Pref_I.QueryAccessibilityHelp
        If txt_Pref_I.TextLength > 0 Then

            txt_Pref_I.SelectionStart = txt_Pref_I.TextLength
            txt_Pref_I.SelectionLength = 0
        End If

    End Sub

    Private Sub txt_Pref_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Pref_I.TextChanged
        ' Only these five prefixes enable the two province combos. Any other value, including an
        ' empty box, disables them.
        If txt_Pref_I.Text = "1" Or txt_Pref_I.Text = "165" Or txt_Pref_I.Text _
            = "138" Or txt_Pref_I.Text = "36" Or txt_Pref_I.Text = "15" Then
            cmb_Pvre.Enabled = True
            cmb_Pvrt.Enabled = True
        Else
            cmb_Pvre.Enabled = False
            cmb_Pvrt.Enabled = False

        End If

        If txt_Pref_I.TextLength > 0 Then

            ' CInt relies on the box holding digits only. Each non-empty change refreshes the four
            ' prefix labels, the country combo, the country lookup and the zone list.
            X_Pref_C = CInt(txt_Pref_I.Text)
            lbl_Pn.Text = txt_Pref_I.Text
            lbl_Pi.Text = txt_Pref_I.Text
            lbl_Pw.Text = txt_Pref_I.Text
            lbl_Pa.Text = txt_Pref_I.Text
            cmb_Country_I.Text = txt_Pref_I.Text

            Legge_Country(1)

            Carica_Cmb_Zone()
        Else
            lbl_Coun_Res_I.Text = ""

        End If
    End Sub

    Private Sub txt_Club_I_GotFocus(sender As Object, e As EventArgs) Handles txt_Club_I.GotFocus

        ' The caret goes after the first character, so a letter carried over from the prefix box
        ' is followed and not overwritten.
        txt_Club_I.SelectionStart = 1
        txt_Club_I.SelectionLength = 0

    End Sub

    Private Sub txt_Club_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Club_I.KeyPress
        Dim X_Ch As String
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Tasto As Int16
        X_Tasto = Asc(e.KeyChar)
        ' Enter is swallowed in both cases. With text present it also moves focus to the unit box.
        If X_Tasto = 13 And txt_Club_I.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

        End If
        If X_Tasto = 13 And txt_Club_I.TextLength > 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            txt_Uni_I.Focus()

        End If
        If X_Tasto = 8 And txt_Club_I.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        End If
        If X_Tasto > 64 And X_Tasto < 91 Then
            e.KeyChar = Chr(X_Tasto)

            Exit Sub
        Else
            ' Digits 1 to 9 (zero excluded) end the club code. The digit becomes the unit box's
            ' text, matching the unit box's own no-leading-zero rule.
            If X_Tasto > 48 And X_Tasto < 58 Then
                X_Ch = Chr(X_Tasto)
                X_Tasto = 0
                txt_Uni_I.Focus()
                txt_Uni_I.Text = X_Ch

                e.KeyChar = Chr(X_Tasto)

                Exit Sub

            Else
                X_Tasto = 0
                e.KeyChar = Chr(X_Tasto)


                Exit Sub


            End If
        End If
    End Sub

    Private Sub txt_Club_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Club_I.TextChanged
        If txt_Club_I.Text = "AT" Then lbl_At_I.Text = "A" Else lbl_At_I.Text = "N"
    End Sub

    Private Sub txt_Uni_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Uni_I.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Tasto As Int16
        X_Tasto = Asc(e.KeyChar)
        ' A leading zero is refused, so the unit number never starts with 0.
        If e.KeyChar = "0" And txt_Uni_I.TextLength = 0 Then

            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        End If
        If X_Tasto = 13 And txt_Uni_I.TextLength > 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            ' Enter with a unit present runs the same search as the button. The key event
            ' arguments are passed on as plain EventArgs.
            btn_Find_M_Click(sender, e)


            Exit Sub

        End If
        If X_Tasto = 13 And txt_Uni_I.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)


            Exit Sub

        End If
        If X_Tasto = 8 And txt_Uni_I.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)


            Exit Sub

        End If
        If (X_Tasto > 47 And X_Tasto < 58) Then
            e.KeyChar = Chr(X_Tasto)
        Else
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

            Exit Sub
        End If
    End Sub

    Private Sub txt_Uni_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Uni_I.TextChanged

        ' Setting Text from code, as the club box does, leaves the caret at the start. This moves
        ' it back to the end so further digits append.
        txt_Uni_I.SelectionLength = 0
        txt_Uni_I.SelectionStart = txt_Uni_I.TextLength
    End Sub

    Private Sub txt_Oper_I_GotFocus(sender As Object, e As EventArgs) Handles txt_Oper_I.GotFocus
        If txt_Oper_I.TextLength > 0 Then
            txt_Oper_I.SelectionLength = 0
            txt_Oper_I.SelectionStart = txt_Oper_I.TextLength

        End If

    End Sub
    Private Sub txt_Oper_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Oper_I.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Tasto As Int16
        X_Tasto = Asc(e.KeyChar)
        If X_Tasto = 8 And txt_Oper_I.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        End If
        If X_Tasto = 13 And txt_Oper_I.TextLength > 0 Then

            txt_Gen_I.Focus()

            Exit Sub

        End If
        ' A space or a full stop is dropped when the last character of the box is already the
        ' same, so runs like "  " or ".." cannot be typed. X_Last_chr is the end of the text, not
        ' the character before the caret.
        If X_Tasto = 32 And txt_Oper_I.TextLength > 0 Then

            If X_Last_chr = Chr(X_Tasto) Then X_Tasto = 0

            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        End If
        If X_Tasto = 46 And txt_Oper_I.TextLength > 0 Then

            If X_Last_chr = Chr(X_Tasto) Then X_Tasto = 0

            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        End If
        ' An apostrophe is also refused straight after one of the accented capitals, since those
        ' already stand for a vowel plus apostrophe.
        If X_Tasto = 39 And txt_Oper_I.TextLength > 0 Then
            If X_Last_chr = Chr(X_Tasto) Then X_Tasto = 0

            If X_Last_chr = "Ì" Or X_Last_chr = "Ù" Or X_Last_chr = "Ò" Or X_Last_chr = "È" Or X_Last_chr = "À" Then X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        End If
        If (X_Tasto > 64 And X_Tasto < 91) Then
            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        End If
        ' Besides A to Z, only these character codes pass, which are the accented capitals in the
        ' usual Windows Latin code page. Digits and other symbols are dropped.
        If X_Tasto = 200 Or X_Tasto = 201 Then
            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        End If
        If X_Tasto = 192 Or X_Tasto = 204 Then
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        End If
        If X_Tasto = 210 Or X_Tasto = 217 Then
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        Else
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

        End If
    End Sub

    Private Sub txt_Oper_I_LostFocus(sender As Object, e As EventArgs) Handles txt_Oper_I.LostFocus
    End Sub
    Private Sub txt_Oper_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Oper_I.TextChanged
        X_Nome = txt_Oper_I.Text

        ' X_Nome is a normalised copy, and the box text is left as typed. A vowel followed by an
        ' apostrophe becomes the accented vowel, e.g. "NICOLO'" gives "NICOLÒ".
        X_Nome = Replace(X_Nome, "i'", "ì")
        X_Nome = Replace(X_Nome, "e'", "è")
        X_Nome = Replace(X_Nome, "o'", "ò")
        X_Nome = Replace(X_Nome, "u'", "ù")
        X_Nome = Replace(X_Nome, "a'", "à")
        X_Nome = Replace(X_Nome, "I'", "Ì")
        X_Nome = Replace(X_Nome, "E'", "È")
        X_Nome = Replace(X_Nome, "O'", "Ò")
        X_Nome = Replace(X_Nome, "U'", "Ù")
        X_Nome = Replace(X_Nome, "A'", "À")

        ' Spaces around the remaining apostrophes are removed and each apostrophe is then doubled,
        ' so "D 'ANGELO" becomes "D''ANGELO". This runs after the accent step, so accent
        ' apostrophes are never doubled.
        X_Nome = Replace(X_Nome, " ' ", "'")
        X_Nome = Replace(X_Nome, "' ", "'")
        X_Nome = Replace(X_Nome, " '", "'")
        X_Nome = Replace(X_Nome, "'", "''")
        ' A single pass of Replace shrinks only pairs of spaces: three spaces become two.
        X_Nome = Replace(X_Nome, "  ", " ")


        Dim X_Testo As String = txt_Oper_I.Text
        Dim X_Last_Dim As Integer
        X_Last_Dim = txt_Oper_I.TextLength - 1

        ' X_Last_chr is updated only when the box is non-empty, so after clearing it keeps the
        ' previous last character.
        If txt_Oper_I.TextLength > 0 Then
            X_Last_chr = X_Testo.Substring(X_Last_Dim, 1)
        End If
        Legge_Nome()
    End Sub
    Private Sub txt_Gen_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Gen_I.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Tasto As Int16
        X_Tasto = Asc(e.KeyChar)
        If X_Tasto = 8 And txt_Gen_I.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        End If
        If X_Tasto = 13 And txt_Gen_I.TextLength > 0 Then
            X_Tasto = 0

            cmb_Pvre.Focus()

            Exit Sub

        End If
        ' F or M replaces the whole content: the box is emptied before the key is accepted, so it
        ' always holds at most one letter.
        If X_Tasto = 70 Or X_Tasto = 77 Then
            txt_Gen_I.Text = ""

            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        Else
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

        End If
    End Sub

    Private Sub txt_Gen_I_MouseHover(sender As Object, e As EventArgs) Handles txt_Gen_I.MouseHover
        If txt_Gen_I.TextLength > 0 Then
            If txt_Gen_I.TextLength > 0 Then
                ' The tooltip reads "Lady" for F and "Hunter" for any other non-empty value.
                If txt_Gen_I.Text = "F" Then
                    toolTip1.SetToolTip(txt_Gen_I, "Lady")
                Else
                    toolTip1.SetToolTip(txt_Gen_I, "Hunter")
                End If
            End If
        End If
    End Sub

    Private Sub txt_Gen_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Gen_I.TextChanged

    End Sub

    Private Sub txt_Cap_Re_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Cap_Re_I.KeyPress
        Dim X_Tasto As Int16
        e.KeyChar = UCase(e.KeyChar)
        X_Tasto = Asc(e.KeyChar)

        If X_Tasto = 13 And txt_Cap_Re_I.TextLength > 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            txt_Cap_Rt_I.Focus()

            Exit Sub

        End If
        If X_Tasto = 13 And txt_Cap_Re_I.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        End If

        If X_Tasto = 8 And txt_Cap_Re_I.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        End If
        ' A hyphen is accepted only after at least one character.
        If X_Tasto = 45 And txt_Cap_Re_I.TextLength > 0 Then

            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        End If
        If (X_Tasto > 47 And X_Tasto < 58) Then
            e.KeyChar = Chr(X_Tasto)

        ElseIf X_Tasto = 32 And txt_Cap_Re_I.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        ElseIf X_Tasto = 32 And txt_Cap_Re_I.TextLength > 1 Then
            e.KeyChar = Chr(X_Tasto)
            Exit Sub
        ElseIf (X_Tasto > 64 And X_Tasto < 91) Then
            e.KeyChar = Chr(X_Tasto)
            Exit Sub
        Else
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            Exit Sub
        End If
    End Sub

    Private Sub txt_Cap_Re_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Cap_Re_I.TextChanged

    End Sub

    Private Sub txt_Cap_Rt_I_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Cap_Rt_I.KeyPress
        Dim X_Tasto As Int16
        e.KeyChar = UCase(e.KeyChar)
        X_Tasto = Asc(e.KeyChar)

        ' The same filter as the residence postcode box above, except that Enter moves to the
        ' first email box.
        If X_Tasto = 13 And txt_Cap_Rt_I.TextLength > 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            txt_Ema_1_I.Focus()

            Exit Sub

        End If
        If X_Tasto = 13 And txt_Cap_Rt_I.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)

            Exit Sub

        End If

        If X_Tasto = 8 And txt_Cap_Rt_I.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        End If
        If X_Tasto = 45 And txt_Cap_Rt_I.TextLength > 0 Then
            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        End If
        If (X_Tasto > 47 And X_Tasto < 58) Then
            e.KeyChar = Chr(X_Tasto)
        ElseIf X_Tasto = 32 And txt_Cap_Rt_I.TextLength = 0 Then
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        ElseIf X_Tasto = 32 And txt_Cap_Rt_I.TextLength > 1 Then
            e.KeyChar = Chr(X_Tasto)
            Exit Sub
        ElseIf (X_Tasto > 64 And X_Tasto < 91) Then
            e.KeyChar = Chr(X_Tasto)
            Exit Sub

        Else
            X_Tasto = 0
            e.KeyChar = Chr(X_Tasto)
            Exit Sub
        End If
    End Sub

    Private Sub txt_Cap_Rt_I_TextChanged(sender As Object, e As EventArgs) Handles txt_Cap_Rt_I.TextChanged

    End Sub

End Class
