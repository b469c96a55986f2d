' Opens topic X_Sc of Ita_It.chm, which sits in the program's start folder, unless an "hh" process
' is already running on this computer.
Imports System.Windows.Forms
Imports System.Diagnostics
Module mod_New_Help
    Public Sub Apre_CHM(ByVal X_Sc As String, ByVal X_Form As Form)
        ''''''' Testa se già in esecuzione ''''''
        Dim X_PName As Process() = System.Diagnostics.Process.GetProcessesByName("hh", My.Computer.Name)
        If X_PName.Length > 0 Then
            Exit Sub
        End If

        System.Windows.Forms.Help.ShowHelp(X_Form, Application.StartupPath + "/Ita_It.chm", HelpNavigator.Topic, X_Sc)

    End Sub


End Module
