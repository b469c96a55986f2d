Module mod_Form
    ''' <summary>
    ''' Returns True when any open form has this Name, even if that form is hidden.
    ''' </summary>
    Public Function Form_Stato(ByVal X_frm_Name As String) As Boolean


        '------------------------serve per vedere se un form o' vissibile
        For Each frm As Form In Application.OpenForms
            If frm.Name = X_frm_Name Then
                Return True

            End If
        Next
        Return False

    End Function

End Module
