''' <summary>
''' A small FTP client over FtpWebRequest, as the licence activation and the error report use it.
''' Every call throws on failure; the callers catch it.
''' </summary>
Public Class LCftpClient

    Private ReadOnly m_host As String
    Private ReadOnly m_credentials As Net.NetworkCredential

    ''' <summary>
    ''' host may carry a port, e.g. "127.0.0.1:2121".
    ''' </summary>
    Public Sub New(ByVal host As String, ByVal user As String, ByVal password As String)
        m_host = host
        m_credentials = New Net.NetworkCredential(user, password)
    End Sub

    Private Function Request(ByVal remotePath As String, ByVal method As String) As Net.FtpWebRequest
        Dim req As Net.FtpWebRequest = CType(Net.WebRequest.Create("ftp://" & m_host & "/" & remotePath), Net.FtpWebRequest)
        req.Method = method
        req.Credentials = m_credentials
        Return req
    End Function

    Public Function ListDirectory(ByVal folder As String) As List(Of String)
        Dim names As New List(Of String)
        Using response As Net.WebResponse = Request(folder, Net.WebRequestMethods.Ftp.ListDirectory).GetResponse(),
              reader As New IO.StreamReader(response.GetResponseStream())
            Dim line As String = reader.ReadLine()
            Do While line IsNot Nothing
                ' Blank lines in the listing are skipped, so they never appear as names.
                If line <> "" Then names.Add(line)
                line = reader.ReadLine()
            Loop
        End Using
        Return names
    End Function

    Public Sub Download(ByVal remoteFile As String, ByVal localFile As String, ByVal overwrite As Boolean)
        Using response As Net.WebResponse = Request(remoteFile, Net.WebRequestMethods.Ftp.DownloadFile).GetResponse(),
              file As New IO.FileStream(localFile, If(overwrite, IO.FileMode.Create, IO.FileMode.CreateNew))
            response.GetResponseStream().CopyTo(file)
        End Using
    End Sub

    ''' <summary>
    ''' True once the server has stored the whole file.
    ''' </summary>
    Public Function Upload(ByVal localFile As String, ByVal remoteFile As String) As Boolean
        Dim req As Net.FtpWebRequest = Request(remoteFile, Net.WebRequestMethods.Ftp.UploadFile)
        ' The request stream is closed before GetResponse, because the upload ends when that
        ' stream closes.
        Using file As IO.FileStream = IO.File.OpenRead(localFile), stream As IO.Stream = req.GetRequestStream()
            file.CopyTo(stream)
        End Using
        Using response As Net.FtpWebResponse = CType(req.GetResponse(), Net.FtpWebResponse)
            ' Only status 226 (ClosingData) gives True. Any other status that doesn't throw gives
            ' False.
            Return response.StatusCode = Net.FtpStatusCode.ClosingData
        End Using
    End Function

    Public Sub FtpDelete(ByVal remoteFile As String)
        ' The response is closed at once. Success is shown only by the lack of an exception.
        Request(remoteFile, Net.WebRequestMethods.Ftp.DeleteFile).GetResponse().Close()
    End Sub

End Class
