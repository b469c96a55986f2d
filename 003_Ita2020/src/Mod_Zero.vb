''' <summary>
''' Strips one leading "0" from a string into X_value_Z and sets X_Err_Zero; empty input returns
''' early and leaves X_Err_Zero as it was.
''' </summary>
Module Mod_Zero
    Public Sub Contr_Zero(ByVal X_St As String)
        X_value_Z = ""
        If X_St = "" Then
            Exit Sub
        End If
        ' Only the first character is checked and removed, so "007" gives X_value_Z "07"; input
        ' without a leading zero leaves X_value_Z empty.
        If X_St.Substring(0, 1) = "0" Then
            X_value_Z = X_St.Substring(1, X_St.Length - 1)
            X_Err_Zero = True
            Exit Sub
        End If
        X_Err_Zero = False
    End Sub
End Module
