Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.Runtime.InteropServices
Imports System.Text

Public Class EmptyPlaceholder

End Class

'The System.ComponentModel.RunInstaller indicates whether the deployment
'utility will run the System.Configuration.Install.Installer during setup of a
'deployment.  We must set it to true for the Installer to run.
<RunInstaller(True)> Public Class InstallClass
    Inherits Installer

    ' DllImport Declarations
    Private Declare Function GetCORSystemDirectory Lib "mscoree.dll" (<MarshalAs(UnmanagedType.LPWStr)> ByVal Buffer As StringBuilder, ByVal BufferLength As Integer, ByRef Length As Integer) As Integer


#Region " Component Designer generated code "

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    Private components As System.ComponentModel.IContainer

    <DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Runs in Finally so the base installer is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add initialization code after the call to InitializeComponent

    End Sub

    'Override the Install method to allow us to do what we want to do.
    <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand)> _
    Public Overrides Sub Install(ByVal savedState As IDictionary)

        'Call the base Install method first.
        MyBase.Install(savedState)

        'Get arguments
        Dim args As String = Context.Parameters("Args")

        'Check if nothing was passed
        If args = "" Then

            'Throw an install exception
            Throw New InstallException("No arguments specified")

        End If

        'Define objects
        Dim compiler As Process
        ' The runtime directory is written into this buffer, and ngen.exe is appended with no
        ' separator, so the path must end in a backslash.
        Dim exePath As New StringBuilder(1024)
        ' Quotes are stripped from the arguments and the result is wrapped in one pair, so ngen
        ' gets a single argument, e.g. C:\My App\a.exe becomes "C:\My App\a.exe".
        Dim psi As ProcessStartInfo
        Dim length As Integer

        'Get the path to the runtime directory
        GetCORSystemDirectory(exePath, exePath.Capacity, length)

        'Create process psi
        psi = New ProcessStartInfo(exePath.ToString + "ngen.exe", """" + args.Replace("""", "") + """")

        'Specify Window style
        psi.WindowStyle = ProcessWindowStyle.Hidden

        'Create a new Nativeimage
        Try

            ' A failure to start ngen is swallowed, so setup still succeeds without a native
            ' image.
            compiler = Process.Start(psi)
            ' Setup blocks here until ngen finishes; its exit code is not read.
            compiler.WaitForExit()

        Catch ex As Exception

            'Do nothing
            Exit Sub

        End Try

    End Sub

End Class
