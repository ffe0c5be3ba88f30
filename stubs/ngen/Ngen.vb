' Stand-in for the .NET Framework's ngen.exe, which can't be had here: it makes the native image of
' the assembly that it is given with Mono's ahead-of-time compiler (mono --aot, which writes the
' image beside the assembly) and returns that compiler's exit code.
Module Ngen

    Function Main(ByVal args() As String) As Integer
        If args.Length <> 1 Then
            Console.Error.WriteLine("Usage: ngen <assembly>")
            Return 1
        End If

        Dim aot As New ProcessStartInfo("mono", "--aot """ & args(0) & """")
        aot.UseShellExecute = False
        Using compiler As Process = Process.Start(aot)
            compiler.WaitForExit()
            Return compiler.ExitCode
        End Using
    End Function

End Module
