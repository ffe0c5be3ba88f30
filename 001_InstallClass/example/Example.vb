' Plays the setup's part for the installer custom action: InstallClass gets an InstallContext that
' holds the /Args=<program path> given here, as the setup passes it, and Install is run.
' Example: mono Example.exe /Args=/path/to/PelvoTix.exe
Module Example

    Sub Main(ByVal args() As String)
        Dim installer As New InstallClass.InstallClass
        installer.Context = New Configuration.Install.InstallContext()
        ' Mono's InstallContext would parse /Args=… into a name with the slash and a value in lower
        ' case, so the value is put in under Args, as the setup host does.
        For Each arg As String In args
            If arg.StartsWith("/Args=", StringComparison.OrdinalIgnoreCase) Then installer.Context.Parameters("Args") = arg.Substring(6)
        Next
        installer.Install(New Hashtable)
        Console.WriteLine("Installed")
    End Sub

End Module
