Imports System.Configuration.Install

''' <summary>
''' The installer custom action, as the setup calls it.
''' </summary>
Public Class InstallClassTests

    <Fact>
    Public Sub InstallWithArgsLeavesTheNativeImageBesideTheProgram()
        ' Each run gets its own folder under the temp path. The program name contains a space, so
        ' the path must reach the installer intact.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "PelvoTixTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim program As String = Path.Combine(folder, "Program One.exe")
        ' ngen.exe from the test's base folder is copied under the program's name.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ngen.exe"), program)

        Dim installer As New InstallClass.InstallClass
        installer.Context = New InstallContext()
        ' The Args parameter carries the program's full path. Afterwards a file named that path
        ' plus ".so" must exist.
        installer.Context.Parameters("Args") = program
        installer.Install(New Hashtable)

        Assert.True(File.Exists(program & ".so"))
    End Sub

    <Fact>
    Public Sub InstallWithoutArgsIsRefused()
        Dim installer As New InstallClass.InstallClass
        installer.Context = New InstallContext()
        ' Without Args, Install throws InstallException with exactly this message.
        Dim refusal As InstallException = Assert.Throws(Of InstallException)(Sub() installer.Install(New Hashtable))
        Assert.Equal("No arguments specified", refusal.Message)
    End Sub

End Class
