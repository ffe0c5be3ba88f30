''' <summary>
''' Shows help text for one screen, read from an RTF file and filled in with the database's name and
''' folder from settings. HelpScreen records the screen id, loads the file and replaces the
''' placeholders. Closing the window usually only hides it, so the same form can be reused.
''' </summary>
Public Class frmHelpPopup
    Private g_CurHelp As String

    Public Property CurHelp() As String
        Get
            Return (g_CurHelp)
        End Get
        Set(ByVal NewValue As String)
            g_CurHelp = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Loads "&lt;app folder&gt;\system\help\PelvoTix-&lt;screenno&gt;.rtf"; for example,
    ''' screenno "5" gives PelvoTix-5.rtf.
    ''' </summary>
    Public Sub HelpScreen(ByVal screenno As String)
        CurHelp = screenno
        Dim strDirPath As String
        Dim strFilename As String
        Dim filepath As String
        strDirPath = My.Application.Info.DirectoryPath & "\system\help\"
        strFilename = "PelvoTix-" & screenno & ".rtf"


        ' Clearing first means that when the file is missing, the previous screen's help is not
        ' left showing.
        rtbHelp.Text = ""
        filepath = strDirPath & strFilename
        If My.Computer.FileSystem.FileExists(filepath) Then
            rtbHelp.LoadFile(filepath, RichTextBoxStreamType.RichText)
            Dim strDBName = My.Computer.FileSystem.GetName(My.MySettings.Default.DBLocation)
            ' Backslashes are doubled because the value is put into raw RTF, where a single
            ' backslash starts a control word.
            strDBName = strDBName.Replace("\", "\\")
            ' This is case-sensitive, so "tickets.mdb" becomes "tickets" but "TICKETS.MDB" is left
            ' whole.
            strDBName = strDBName.Replace(".mdb", "")
            ' The match is made on the RTF source, so a placeholder is found only where its text
            ' appears unbroken in the markup.
            rtbHelp.Rtf = rtbHelp.Rtf.Replace("<DBNAME>", strDBName)
            Dim strDBFOLDER = My.Computer.FileSystem.GetParentPath(My.MySettings.Default.DBLocation)
            ' For example, C:\data becomes C:\\data, which the RTF shows as C:\data.
            strDBFOLDER = strDBFOLDER.Replace("\", "\\")
            rtbHelp.Rtf = rtbHelp.Rtf.Replace("<DBFOLDER>", strDBFOLDER)
        Else
            rtbHelp.Text = "Failure to load help file"
        End If

    End Sub

    Private Sub pbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

    Private Sub frmHelpPopup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When Username is "NONE" the form really closes. Otherwise the close is cancelled and the
        ' form is hidden, so it stays available for later HelpScreen calls.
        If My.Forms.VIPCRM.Username = "NONE" Then
            Exit Sub
        End If
        e.Cancel = True
        Me.Hide()
    End Sub


    Private Sub frmHelpPopup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        My.Forms.VIPCRM.SetupForm(Me)
    End Sub

    Private Sub rtbHelp_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbHelp.SelectionChanged
        ' Collapses any selection to the start, so the help text never stays highlighted. Mono
        ' raises this event again for the collapse itself, so a collapsed selection is left alone.
        If rtbHelp.SelectionStart <> 0 OrElse rtbHelp.SelectionLength <> 0 Then rtbHelp.Select(0, 0)
    End Sub
End Class
