''' <summary>
''' Appends error and log reports to a text file beside the application, and for errors shows them
''' in a modal dialog so the user can send the file. Callers set OrderNo, User and dbName, then call
''' an ErrorMsg, LogMsg, DBErrorMsg or DBLogMsg overload, all of which go through BuildErrorMsg. Log
''' variants only write the entry, while error variants show the whole file and block in ShowDialog.
''' The send button uploads that file over FTP after a network check, and a failed upload is
''' appended as a log entry.
''' </summary>
Public Class frmError
    Private m_errorfile As String
    Private m_orderno As String
    Private m_user As String = "UNKNOWN"
    Private m_dbName As String
    Public Property ErrorFile() As String
        Get
            Return m_errorfile
        End Get
        Set(ByVal value As String)
            m_errorfile = value
        End Set

    End Property
    Public Property OrderNo() As String
        Get
            Return m_orderno
        End Get
        Set(ByVal value As String)
            m_orderno = value
        End Set
    End Property
    Public Property User() As String
        Get
            Return m_user
        End Get
        Set(ByVal value As String)
            m_user = value
        End Set
    End Property

    Public Property dbName() As String
        Get
            Return m_dbName
        End Get
        Set(ByVal value As String)
            m_dbName = value
        End Set
    End Property

    Public Sub New()



        ' This call is required by the designer.
        InitializeComponent()
        ' By default the file is in the application folder and named after the assembly, so
        ' repeated reports share one file.
        ErrorFile = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName & "-Error.txt")
        ' These defaults replace the field initialiser for User, so a caller that sets nothing
        ' gets "Unknown" in the report and in the uploaded file name.
        OrderNo = "Unknown"
        Me.Text = My.Application.Info.AssemblyName & ": Unexpected Error"
        dbName = "Unknown"
        User = "Unknown"

    End Sub

    Private Sub frmError_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        VIPCRM.SetupForm(Me)

        ssProgress.Value = 0
        ssStatus.Text = "Unexpected error"
        SetToolTips()

        Me.Activate()
    End Sub
    ''' <summary>
    ''' The DB overloads record the failing query, and the others record "No Query"; overloads
    ''' without an exception skip the exception section.
    ''' </summary>
    Public Sub DBErrorMsg(ByVal message As String, ByVal qry As String, ByVal ex As Exception)
        BuildErrorMsg(message, qry, ex, False)
    End Sub
    Public Sub DBLogMsg(ByVal message As String, ByVal qry As String, ByVal ex As Exception)
        BuildErrorMsg(message, qry, ex, True)
    End Sub
    Public Sub DBErrorMsg(ByVal message As String, ByVal qry As String)
        BuildErrorMsg(message, qry, Nothing, False)
    End Sub
    Public Sub DBLogMsg(ByVal message As String, ByVal qry As String)
        BuildErrorMsg(message, qry, Nothing, True)
    End Sub
    Public Sub ErrorMsg(ByVal message As String, ByVal ex As Exception)
        BuildErrorMsg(message, "No Query", ex, False)
    End Sub
    Public Sub ErrorMsg(ByVal message As String)
        BuildErrorMsg(message, "No Query", Nothing, False)
    End Sub
    Public Sub LogMsg(ByVal message As String, ByVal ex As Exception)
        BuildErrorMsg(message, "No Query", ex, True)
    End Sub
    Public Sub LogMsg(ByVal message As String)
        BuildErrorMsg(message, "No Query", Nothing, True)
    End Sub


    Private Sub btnContinue_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' One entry holds a timestamp and user, the message, optional exception details, file,
    ''' database and query, and machine information, and ends with a line of asterisks.
    ''' </summary>
    Private Sub BuildErrorMsg(ByVal message As String, ByVal qry As String, ByVal ex As Exception, ByVal log As Boolean)
        Dim strNow As Date = Now
        Dim sb As New System.Text.StringBuilder

        sb.AppendLine()
        sb.Append(strNow.ToLongDateString())
        sb.Append(" - ")
        sb.Append(strNow.ToLongTimeString())
        sb.Append(" - ")
        sb.Append("User: ")
        sb.AppendLine(Me.User)
        sb.AppendLine()
        sb.Append("Message: ")
        sb.AppendLine(message)
        sb.AppendLine()
        If Not (ex Is Nothing) Then
            sb.Append("Exception: ")
            sb.AppendLine(ex.Message)
            sb.AppendLine()
            sb.Append("Exception Source: ")
            sb.AppendLine(ex.Source)
            sb.AppendLine()
            sb.Append("Exception: ")
            sb.AppendLine(ex.ToString())
            sb.AppendLine()
            sb.Append("Stack: ")
            sb.AppendLine(ex.StackTrace)
            sb.AppendLine()
        End If

        sb.AppendLine("Error file: " & ErrorFile)
        sb.AppendLine("Database Name: " & dbName)
        sb.Append("Query: ")
        sb.AppendLine(qry)
        sb.AppendLine("----------------------------------------------------------------------")
        sb.AppendLine("OS Fullname: " & My.Computer.Info.OSFullName)
        sb.AppendLine("OS Platform: " & My.Computer.Info.OSPlatform)
        sb.AppendLine("OS Version: " & My.Computer.Info.OSVersion)
        sb.AppendLine("OS Total Memory: " & My.Computer.Info.TotalPhysicalMemory)
        sb.AppendLine("OS Available Memory: " & My.Computer.Info.AvailablePhysicalMemory)
        sb.AppendLine("OS Culture: " & My.Computer.Info.InstalledUICulture.DisplayName)

        sb.AppendLine("********************************************************************************")
        ' True appends, so the file keeps growing across calls and runs.
        My.Computer.FileSystem.WriteAllText(ErrorFile, sb.ToString, True)
        ' Log mode stops after writing, so the dialog is never shown and the caller is not
        ' blocked.
        If log Then Exit Sub

        lbError.Text = "Error: " & message
        ' The whole file is shown, so earlier entries appear above the newest one.
        tbErrorDetails.Text = My.Computer.FileSystem.ReadAllText(ErrorFile)
        Me.ShowDialog()
    End Sub

    Private Sub btnSend_Click(sender As System.Object, e As System.EventArgs) Handles btnSend.Click
        ssStatus.Text = "Sending error report. Thank you"
        ssProgress.Value = 50
        ' The upload runs on the UI thread, so Refresh paints the status and progress before it
        ' blocks.
        Me.Refresh()
        SendErrorFile()
        Me.Close()
    End Sub
    Friend Function SendErrorFile() As Boolean
        Dim ret As Boolean = False
        ' With no reachable network this returns False without changing the cursor or the
        ' progress.
        If Not IsConnected() Then Return False

        Me.Cursor = Cursors.WaitCursor
        Dim ftp As New LCftpClient("ftp.errorreports.example", "FTP_USER", "FTP_PASSWORD")
        Try
            Dim datNow As Date = Now
            ' The name combines OrderNo with a two-digit day, month and year and a 24-hour time,
            ' for example "errors/ERR_Unknown_" plus that stamp and ".txt", so uploads made in
            ' different seconds get different names.
            Dim errorfile As String = "errors/ERR_" & OrderNo & "_" & Format(datNow, "ddMMyy_HHmmss") & ".txt"

            ftp.Upload(Me.ErrorFile, errorfile)
            ret = True
        Catch ex As Exception
            ' LogMsg appends this failure to the same file without reopening the dialog.
            LogMsg("Failure to transmit errorfile", ex)
            ret = False
        End Try
        ssProgress.Value = 100
        Me.Cursor = Cursors.Default
        Return ret
    End Function
    ''' <summary>
    ''' Returns True only when a network is available and a ping to the report host succeeds; an
    ''' exception from either check leaves the flags False.
    ''' </summary>
    Private Function IsConnected() As Boolean
        Dim netAvil As Boolean = False
        Dim netConnected As Boolean = False
        Try
            netAvil = My.Computer.Network.IsAvailable
            If netAvil Then netConnected = My.Computer.Network.Ping("www.errorreports.example")
        Catch ex As Exception

        End Try

        If netAvil = False Or netConnected = False Then
            Return False
        End If
        Return True

    End Function
    Private Sub SetToolTips()

        VIPCRM.g_ToolTip.RemoveAll()
        ' The shared tooltip is cleared first, so when tooltips are turned off in settings none
        ' remain.
        If Not My.Settings.ToolTips Then Exit Sub
        VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix: Error report screen" & vbCrLf
        VIPCRM.g_ToolTip.SetToolTip(Me.btnSend, "Sends details of the failure to PelvoTix.")
    End Sub

End Class
