' Stand-in for AT_Restore.EXE, the separate restore tool that frm_Restore starts and that the source
' doesn't hold. It does the restore that Rest.ini (written by frm_Backup beside the program) describes:
' it waits for the program ("Processo") to end, then puts the database files of the backup zip
' ("Percorso" & "Nome File") back in the program's folder ("Applicazione").
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Ionic.Zip

Module Mod_Restore

    ' frm_Restore starts StartupPath & "\AT_Restore.EXE": under MONO_IOMAP Mono then takes the folder
    ' above as the AppBase, so Rest.ini and DotNetZip.dll are taken from the folder of this file.
    Private ReadOnly X_Dir As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)

    Function Main() As Integer
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, AddressOf Carica_Dll
        Esegui_Restore()
        Return 0
    End Function

    Private Function Carica_Dll(ByVal sender As Object, ByVal e As ResolveEventArgs) As Assembly
        Dim X_Dll As String = Path.Combine(X_Dir, New AssemblyName(e.Name).Name & ".dll")
        Return If(File.Exists(X_Dll), Assembly.LoadFrom(X_Dll), Nothing)
    End Function

    Private Sub Esegui_Restore()
        ' Rest.ini lines are "key >value": the value is kept by line number, as frm_Restore reads it.
        Dim X_Ini() As String = File.ReadAllLines(Path.Combine(X_Dir, "Rest.ini"))
        For X_Righe As Integer = 0 To X_Ini.Length - 1
            X_Ini(X_Righe) = If(X_Ini(X_Righe).Contains(">"), Split(X_Ini(X_Righe), ">")(1), "")
        Next
        Dim X_Zip_File As String = Percorso(X_Ini(5)) & X_Ini(2)
        Dim X_Applicazione As String = Percorso(X_Ini(3))

        Console.WriteLine("Restore: attendo la chiusura di " & X_Ini(4))
        Do While Programma_Attivo(X_Ini(4))
            Thread.Sleep(500)
        Loop

        Console.WriteLine("Restore da " & X_Zip_File & " in " & X_Applicazione)
        Using X_Zip As ZipFile = ZipFile.Read(X_Zip_File)
            For Each X_Entry As ZipEntry In X_Zip
                ' frm_Backup adds the files with their folder in the entry name: only the file name counts.
                Dim X_Nome As String = Path.GetFileName(X_Entry.FileName)
                If X_Nome.EndsWith(".sdf", StringComparison.OrdinalIgnoreCase) Then
                    Using X_Out As FileStream = File.Create(X_Applicazione & X_Nome)
                        X_Entry.Extract(X_Out)
                    End Using
                    Console.WriteLine("Ripristinato: " & X_Nome)
                End If
            Next
        End Using
        Console.WriteLine("Restore eseguito")
    End Sub

    ' Under Mono every program's process is named "mono-sgen": the program is found by its file name in
    ' the command lines of /proc.
    Private Function Programma_Attivo(ByVal X_Processo As String) As Boolean
        For Each X_Proc As String In Directory.GetDirectories("/proc")
            Try
                For Each X_Arg As String In File.ReadAllText(X_Proc & "/cmdline").Split(ChrW(0))
                    If String.Equals(Path.GetFileName(Percorso(X_Arg)), X_Processo, StringComparison.OrdinalIgnoreCase) Then Return True
                Next
            Catch ex As Exception
                ' Not a process, or it ended meanwhile.
            End Try
        Next
        Return False
    End Function

    ' Rest.ini holds Windows folders ending in "\".
    Private Function Percorso(ByVal X_Cartella As String) As String
        Return X_Cartella.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

End Module
