Imports PelvoTix

' The forms share VIPCRM's default instance and one database, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every form lives on one thread with a message loop, as in the program: the tests run their
''' steps there, and answer the modal dialogs that the forms open from a timer on it.
''' </summary>
Friend NotInheritable Class Ui

    Private Shared ReadOnly s_invoker As Control = StartThread()

    Private Shared Function StartThread() As Control
        Dim ready As New Threading.ManualResetEvent(False)
        Dim invoker As Control = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               invoker = New Control
                                               invoker.CreateControl()
                                               ready.Set()
                                               Application.Run()
                                           End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        ready.WaitOne()
        Return invoker
    End Function

    ''' <summary>
    ''' Runs a test's steps on the forms' thread. A dialog left open past the time fails the test and
    ''' is closed.
    ''' </summary>
    Friend Shared Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Dim result As IAsyncResult = s_invoker.BeginInvoke(Sub()
                                                               Try
                                                                   steps()
                                                               Catch ex As Exception
                                                                   failure = ex
                                                               End Try
                                                           End Sub)
        If Not result.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(30)) Then
            Dim open As String = ""
            s_invoker.Invoke(Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                     open &= "'" & f.Text & "' "
                                     If TypeOf f Is frmError Then open &= DirectCast(f, frmError).tbErrorDetails.Text
                                     If f.Modal Then f.Close()
                                 Next
                             End Sub)
            result.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(10))
            Throw New TimeoutException("A dialog was left open: " & open)
        End If
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Once a form with this title shows, answer is run on it; one form only.
    ''' </summary>
    Friend Shared Sub WhenShown(ByVal title As String, ByVal answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim shown As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Text = title)
                                   If shown Is Nothing Then Exit Sub
                                   timer.Stop()
                                   timer.Dispose()
                                   answer(shown)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers a message box by its title.
    ''' </summary>
    Friend Shared Sub AnswerMessage(ByVal title As String, ByVal answer As DialogResult)
        WhenShown(title, Sub(f) f.DialogResult = answer)
    End Sub

    ''' <summary>
    ''' Answers an InputBox by its title: the text is typed and OK clicked.
    ''' </summary>
    Friend Shared Sub AnswerInput(ByVal title As String, ByVal text As String)
        WhenShown(title, Sub(f)
                             Descendants(f).OfType(Of TextBox).First.Text = text
                             Descendants(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                         End Sub)
    End Sub

    ''' <summary>
    ''' A click on a control that has no PerformClick, such as a LinkLabel.
    ''' </summary>
    Friend Shared Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Friend Shared Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

End Class

''' <summary>
''' The program as the tests join it: VIPCRM's default instance, a database made by frmNewDB's code
''' in a temporary folder, and the trial licence under a registry key of the tests' own.
''' </summary>
Friend Module Program

    Friend Const TestRegistryKey As String = "SOFTWARE\ZenteLio\PelvoTixTests"

    Friend ReadOnly Property Main As VIPCRM
        Get
            Return PelvoTix.My.MyProject.Forms.VIPCRM
        End Get
    End Property

    ''' <summary>
    ''' A new database from the template, in use, in a folder of its own.
    ''' </summary>
    Friend Function NewDatabase() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "PelvoTixTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, "Test.mdb")
        Using frm As New frmNewDB
            Assert.True(frm.CreateDatabase(file))
        End Using
        Return file
    End Function

    ''' <summary>
    ''' The licence under the tests' key, removed first; False leaves it unregistered.
    ''' </summary>
    Friend Sub UseTestLicence(ByVal registered As Boolean)
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(TestRegistryKey, False)
        Main.activation = New LCactivation(19723, TestRegistryKey)
        If registered Then Main.activation.CheckProductRegistration(14)
    End Sub

    ''' <summary>
    ''' Adds a user as frmUserAccessMaint does, answering its form.
    ''' </summary>
    Friend Sub AddUser(ByVal username As String, ByVal password As String, ByVal admin As Boolean)
        Dim frm As New frmUserAccessMaint
        frm.Mode = "ADD"
        Ui.WhenShown("PelvoTix: Add New User", Sub(f)
                                                   frm.tbUsername.Text = username
                                                   frm.tbFirstName.Text = "Jo"
                                                   frm.tbLastName.Text = username.ToLower
                                                   frm.tbPassword1.Text = password
                                                   frm.tbPassword2.Text = password
                                                   frm.chkAdminUser.Checked = admin
                                                   frm.btnAddUpdate.PerformClick()
                                               End Sub)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The program started as a user starts it, on a new database with a trial licence and the
    ''' administrator ADMIN, who logs in: the main screen is shown.
    ''' </summary>
    Friend Sub StartProgram()
        If Main.Visible AndAlso Main.Username = "ADMIN" AndAlso Main.GetFullNameForUser("ADMIN") = "Jo admin" Then Exit Sub
        Main.Close()
        UseTestLicence(True)
        NewDatabase()
        AddUser("ADMIN", "pw", True)
        LogInWhenAsked("ADMIN", "pw")
        Main.Show()
        Assert.True(Main.Visible)
    End Sub

    ''' <summary>
    ''' Answers frmNewDB with the path, as Browse would fill it in, and Create.
    ''' </summary>
    Friend Sub CreateDatabaseWhenAsked(ByVal database As String)
        Ui.WhenShown("PelvoTix: New database", Sub(f)
                                                   Dim newDB As frmNewDB = DirectCast(f, frmNewDB)
                                                   newDB.tbDatabase.Text = database
                                                   newDB.btnCreate.Enabled = True
                                                   newDB.btnCreate.PerformClick()
                                               End Sub)
    End Sub

    Friend Sub LogInWhenAsked(ByVal username As String, ByVal password As String)
        Ui.WhenShown("PelvoTix: Log in", Sub(f)
                                             Dim login As frmLogin = DirectCast(f, frmLogin)
                                             login.tbUsername.Text = username
                                             login.tbPassword.Text = password
                                             login.btnLogin.PerformClick()
                                         End Sub)
    End Sub

    Friend ReadOnly Property Settings As PelvoTix.My.MySettings
        Get
            Return PelvoTix.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' The rows that a query gives on the database file in use, each column by name, read straight
    ''' from the file.
    ''' </summary>
    Friend Function Rows(ByVal sql As String, ByVal ParamArray values() As Object) As List(Of Dictionary(Of String, String))
        Dim result As New List(Of Dictionary(Of String, String))
        Using cmd As Mono.Data.Sqlite.SqliteCommand = OpenCommand(sql, values), connection As IDisposable = cmd.Connection,
              reader As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader
            Do While reader.Read
                Dim row As New Dictionary(Of String, String)
                For i As Integer = 0 To reader.FieldCount - 1
                    row(reader.GetName(i)) = reader(i).ToString
                Next
                result.Add(row)
            Loop
        End Using
        Return result
    End Function

    Friend Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Using cmd As Mono.Data.Sqlite.SqliteCommand = OpenCommand(sql, values), connection As IDisposable = cmd.Connection
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' A command with its values, on its own open connection to the database file in use.
    Private Function OpenCommand(ByVal sql As String, ByVal values() As Object) As Mono.Data.Sqlite.SqliteCommand
        Dim cmd As New Mono.Data.Sqlite.SqliteCommand(sql, New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Settings.DBLocation))
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        cmd.Connection.Open()
        Return cmd
    End Function

End Module

Friend Module Companies

    ''' <summary>
    ''' A new company made on the main screen, which selects it; its CID.
    ''' </summary>
    Friend Function CreateCompany(ByVal name As String) As String
        StartProgram()
        Main.tcContacts.SelectedTab = Main.tpCompany
        Main.tbCompanyName.Text = name
        Main.tbCompanyAddressLine1.Text = "1 High Street"
        Main.tbCompanyAddressLine2.Text = ""
        Main.tbCompanyTown.Text = "Leeds"
        Main.tbCompanyPostcode.Text = "LS1 1AA"
        Main.cbCompanyBusinessType.Text = ""
        Main.tbContact1FirstName.Text = "Sean"
        Main.tbContact1LastName.Text = "O'Brien"
        Main.btnAddCompany.PerformClick()
        Return Main.CompanyID
    End Function

End Module
