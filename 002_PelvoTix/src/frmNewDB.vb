Imports System.Data.OleDb

''' <summary>
''' Creates a new database from the template PROGRAMMER\PelvoTix.sql, with the templates and
''' Documents folders beside it, and makes it the database in use.
''' </summary>
Public Class frmNewDB

    Private Sub frmNewDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VIPCRM.SetupForm(Me)
        btnCreate.Enabled = False
        ssStatus.Text = "Click Browse to choose where to create the new database"
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dlg As New SaveFileDialog
        dlg.Filter = "PelvoTix database (*.mdb)|*.mdb"
        dlg.Title = "Create PelvoTix database"
        dlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If dlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        tbDatabase.Text = dlg.FileName
        btnCreate.Enabled = True
        ssStatus.Text = "Click Create to create the new database"
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        If CreateDatabase(tbDatabase.Text) Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' True once the new database is made and in use. A file already there is replaced, as the
    ''' save dialog asked.
    ''' </summary>
    Public Function CreateDatabase(ByVal path As String) As Boolean
        Dim programmer As String = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, "PROGRAMMER")
        Dim strSQL As String = ""

        Me.Cursor = Cursors.WaitCursor
        Try
            ' An empty file is an empty database, which the template's statements then fill.
            IO.File.WriteAllBytes(path, New Byte() {})
            VIPCRM.SetConnection(path)
            VIPCRM.cnn1.Open()
            For Each statement As String In My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CombinePath(programmer, "PelvoTix.sql")).Split(";"c)
                strSQL = statement.Trim()
                If strSQL = "" Then Continue For
                Dim cmd As New OleDbCommand(strSQL, VIPCRM.cnn1)
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Failure to create database: " & path, strSQL, ex)
            ' The database in use stays the one that was.
            VIPCRM.SetConnection()
            ssStatus.Text = "Database not created"
            Return False
        Finally
            VIPCRM.cnn1.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' Templates, starting with the sample letter, and documents are kept beside the database.
        Dim folder As String = My.Computer.FileSystem.GetParentPath(path)
        My.Computer.FileSystem.CopyDirectory(My.Computer.FileSystem.CombinePath(programmer, "templates"), My.Computer.FileSystem.CombinePath(folder, "templates"), True)
        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.CombinePath(folder, "Documents"))

        My.Settings.DBLocation = path
        My.Settings.Save()
        Return True
    End Function

End Class
