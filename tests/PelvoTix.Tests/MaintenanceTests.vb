Imports PelvoTix

''' <summary>
''' The shared lists and the users, as the maintenance screens keep them, and the transaction
''' history.
''' </summary>
Public Class MaintenanceTests

    ' The business types from the New button beside the main screen's combo; steps are taken on
    ' the maintenance screen, which is then closed.
    Private Shared Sub BusinessTypes(ByVal steps As Action(Of frmDBTypeMaint))
        ' The handler is registered before the click because the maintenance screen is modal. It
        ' runs the steps and then closes the screen so the click returns.
        Ui.WhenShown("PelvoTix: Business Type Maintenance", Sub(f)
                                                                steps(DirectCast(f, frmDBTypeMaint))
                                                                f.Close()
                                                            End Sub)
        Main.btnNewBusinessType.PerformClick()
    End Sub

    ''' <summary>
    ''' A new business type, renamed (its companies follow), then deleted (its companies fall back to
    ''' NOT SPECIFIED): each time the main screen shows what the company now holds.
    ''' </summary>
    <Fact>
    Public Sub ABusinessTypeIsAddedRenamedAndDeleted()
        Ui.Run(Sub()
                   Dim cid As String = CreateCompany("Types Ltd")
                   BusinessTypes(Sub(types)
                                     ' The new type is typed in lower case and stored in upper
                                     ' case, so "retail" becomes RETAIL.
                                     Ui.AnswerInput("New Business Type", "retail")
                                     types.btnNewType.PerformClick()
                                 End Sub)
                   ' The company is given the new type and saved, so the rename and the delete
                   ' later have a company to carry along.
                   Main.cbCompanyBusinessType.Text = "RETAIL"
                   Main.btnUpdateCompany.PerformClick()

                   Dim usedBy As String = ""
                   BusinessTypes(Sub(types)
                                     types.lvTypes.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "RETAIL").Selected = True
                                     ' The label describes the selected type, so it is read before
                                     ' the rename while it still names RETAIL.
                                     usedBy = types.lbCompaniesUsingType.Text
                                     Ui.AnswerInput("Update Business Type", "wholesale")
                                     types.btnUpdateType.PerformClick()
                                 End Sub)
                   Assert.Equal("1 contact uses Business Type 'RETAIL'", usedBy)
                   Assert.Equal("WHOLESALE", Rows("SELECT * FROM Companies WHERE CID = ?", cid).Single()("CBusinessType"))
                   ' The main screen's combo shows the renamed type without the company being
                   ' reopened.
                   Assert.Equal("WHOLESALE", Main.cbCompanyBusinessType.Text)

                   BusinessTypes(Sub(types)
                                     types.lvTypes.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "WHOLESALE").Selected = True
                                     ' Answering Yes deletes the type. Its company then holds NOT
                                     ' SPECIFIED, and no BusinessTypes row named WHOLESALE
                                     ' remains.
                                     Ui.AnswerMessage("Confirm deletion", DialogResult.Yes)
                                     types.btnDelType.PerformClick()
                                 End Sub)
                   Assert.Equal("NOT SPECIFIED", Rows("SELECT * FROM Companies WHERE CID = ?", cid).Single()("CBusinessType"))
                   Assert.Empty(Rows("SELECT * FROM BusinessTypes WHERE BTName = 'WHOLESALE'"))
                   Assert.Equal("NOT SPECIFIED", Main.cbCompanyBusinessType.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' One user is added, then a second add with the same name is refused. The username box drops
    ''' invalid characters as they are typed.
    ''' </summary>
    <Fact>
    Public Sub AUserIsAddedOnceAndTheNameTakesValidCharactersOnly()
        Ui.Run(Sub()
                   StartProgram()
                   AddUser("OLIVER", "pw", False)

                   ' Mode is set to ADD before ShowDialog, so the screen opens as Add New User.
                   Dim again As New frmUserAccessMaint
                   again.Mode = "ADD"
                   Ui.WhenShown("PelvoTix: Add New User", Sub(f)
                                                              ' The leading digit and the $ are dropped as they
                                                              ' are typed, so "9OLI$VER" becomes "OLIVER", the
                                                              ' name of the user already added.
                                                              again.tbUsername.Text = "9OLI$VER"
                                                              Assert.Equal("OLIVER", again.tbUsername.Text)
                                                              again.tbFirstName.Text = "Other"
                                                              again.tbLastName.Text = "Oliver"
                                                              again.tbPassword1.Text = "x"
                                                              again.tbPassword2.Text = "x"
                                                              ' The refusal box is answered with OK, the status
                                                              ' bar keeps the message, and the screen stays open,
                                                              ' so the handler closes it.
                                                              Ui.AnswerMessage("Username already exists", DialogResult.OK)
                                                              again.btnAddUpdate.PerformClick()
                                                              Assert.Equal("Username already exists", again.ssStatus.Text)
                                                              f.Close()
                                                          End Sub)
                   again.ShowDialog()
                   ' Usernames are stored encrypted with the activation key, so the lookup
                   ' encrypts the name first. Single proves the second add wrote no row.
                   Assert.Single(Rows("SELECT * FROM Users WHERE UUsername = ?", LCcrypt.Encrypt("OLIVER", Main.activation.EncryptionKey)))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheHistoryFiltersByTypeAndByDates()
        Ui.Run(Sub()
                   Dim cid As String = CreateCompany("History Ltd")
                   ' An entry dated 01-Jan-2020 gives the date filters an old row, apart from the
                   ' entries that creating the company writes today.
                   Execute("INSERT INTO CompanyHistory (CHCID,CHCName,CHType,CHUsername,CHTime) VALUES (?,'History Ltd','VIEWED','ADMIN','01-Jan-2020 10:00:00')", cid)

                   Dim history As New frmCompanyHistory
                   history.Show()
                   ' Setting the type filter's text refreshes the list. SubItems(3) is the type
                   ' column, and SubItems(1) is the date shown as dd-MMM-yy.
                   history.cbFilterTXType.Text = "CREATED"
                   Dim listed As List(Of ListViewItem) = history.lvCompanyHistory.Items.Cast(Of ListViewItem).ToList
                   Assert.NotEmpty(listed)
                   Assert.All(listed, Sub(i) Assert.Equal("CREATED", i.SubItems(3).Text))

                   ' Clear drops the type filter. With only an end date of 31-Jan-2020, the
                   ' inserted 2020 entry is the one row left.
                   history.btnClear.PerformClick()
                   history.tbTXDateTo.Text = "31-Jan-2020"
                   history.btnRefresh.PerformClick()
                   Assert.Equal({"01-Jan-20"}, history.lvCompanyHistory.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))

                   history.tbTXDateTo.Text = ""
                   ' A start date of today excludes the 2020 entry.
                   history.tbTXDateFrom.Text = Format(Today, "dd-MMM-yy")
                   history.btnRefresh.PerformClick()
                   Assert.DoesNotContain("01-Jan-20", history.lvCompanyHistory.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
                   history.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Three active users where the licence allows two: after the login the user marks one deleted.
    ''' </summary>
    <Fact>
    Public Sub UsersPastTheLicenceAreMarkedDeletedAtTheStart()
        Ui.Run(Sub()
                   ' Main is closed so the test can start again from a fresh database under the
                   ' test licence and go through the login.
                   Main.Close()
                   UseTestLicence(True)
                   NewDatabase()
                   AddUser("ADMIN", "pw", True)
                   AddUser("CLERK", "pw", False)
                   AddUser("TEMP", "pw", False)
                   ' The value dusr is written under the test registry key as "2", encrypted with
                   ' the activation key, which matches the two users the summary gives the
                   ' licence.
                   Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(TestRegistryKey, True)
                   key.SetValue("dusr", LCcrypt.Encrypt("2", Main.activation.EncryptionKey))
                   key.Close()

                   LogInWhenAsked("ADMIN", "pw")
                   ' OK stays disabled until enough users are ticked. Each checkbox is named chk
                   ' plus the username, and ticking TEMP leaves two active users.
                   Ui.WhenShown("PelvoTix - Disable Users", Sub(f)
                                                                Dim disable As frmDisableUsers = DirectCast(f, frmDisableUsers)
                                                                Assert.False(disable.btnOK.Enabled)
                                                                DirectCast(disable.flpUsers.Controls("chkTEMP"), CheckBox).Checked = True
                                                                Ui.AnswerMessage("Process Complete", DialogResult.OK)
                                                                disable.btnOK.PerformClick()
                                                            End Sub)
                   Main.Show()

                   Assert.True(Main.Visible)
                   ' g_Users is read only up to its first entry without a username. The active
                   ' users that remain, in order, are ADMIN and CLERK.
                   Assert.Equal({"ADMIN", "CLERK"}, Main.g_Users.TakeWhile(Function(u) u.username IsNot Nothing).Select(Function(u) u.username))
                   ' The row is found by last name because UUsername holds encrypted text.
                   ' UDeleted reads "True".
                   Assert.Equal("True", Rows("SELECT * FROM Users WHERE ULastName = 'temp'").Single()("UDeleted"))
               End Sub)
    End Sub

End Class
