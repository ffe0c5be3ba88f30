Imports PelvoTix

''' <summary>
''' The program's start: the first-run wizard, the licence check and the login.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Unregistered, with no database: the wizard registers a 14-day trial, the user cancels the new
    ''' database once, then creates one, then the first user, an administrator, who logs in to the
    ''' main screen.
    ''' </summary>
    <Fact>
    Public Sub FirstRunRegistersATrialCreatesTheDatabaseAndTheFirstUser()
        Ui.Run(Sub()
                   Main.Close()
                   ' False deletes the tests' registry key and makes a new activation without
                   ' registering it, so the program finds no licence.
                   UseTestLicence(False)
                   Settings.DBLocation = ""
                   Dim database As String = Path.Combine(Path.GetTempPath(), "PelvoTixTests", Guid.NewGuid.ToString("N"), "First.mdb")
                   Directory.CreateDirectory(Path.GetDirectoryName(database))

                   ' Each handler is a timer that waits for a form with its exact title. They are
                   ' all queued before Main.Show, because the start-up opens these forms as
                   ' dialogs that the test can't reach in any other way.
                   Ui.WhenShown("PelvoTix: Setup Wizard", Sub(f)
                                                             Dim wizard As frmWizard = DirectCast(f, frmWizard)
                                                             wizard.btnNext.PerformClick()
                                                             wizard.tbEmail.Text = "jo@example.com"
                                                             wizard.btnNext.PerformClick()
                                                             ' This first New database form is closed without
                                                             ' creating anything. The wizard must then still
                                                             ' report no valid database and keep its button
                                                             ' visible.
                                                             Ui.WhenShown("PelvoTix: New database", Sub(newDB) newDB.Close())
                                                             wizard.btnNoDatabase.PerformClick()
                                                             Assert.False(wizard.ValidDatabase)
                                                             Assert.True(wizard.btnNoDatabase.Visible)
                                                             ' This handler is queued before the second click, so
                                                             ' the next New database form gets the path typed in
                                                             ' and Create pressed. That is how
                                                             ' Settings.DBLocation comes to equal the path.
                                                             CreateDatabaseWhenAsked(database)
                                                             wizard.btnNoDatabase.PerformClick()
                                                             wizard.btnNext.PerformClick()
                                                         End Sub)
                   Ui.WhenShown("PelvoTix: Add New User", Sub(f)
                                                              Dim user As frmUserAccessMaint = DirectCast(f, frmUserAccessMaint)
                                                              ' The first user's form opens with Admin already
                                                              ' ticked. The test asserts this and does not set it.
                                                              Assert.True(user.chkAdminUser.Checked)
                                                              user.tbUsername.Text = "FIRST"
                                                              user.tbFirstName.Text = "Jo"
                                                              user.tbLastName.Text = "Bloggs"
                                                              user.tbPassword1.Text = "pw"
                                                              user.tbPassword2.Text = "pw"
                                                              user.btnAddUpdate.PerformClick()
                                                          End Sub)
                   LogInWhenAsked("FIRST", "pw")
                   ' This single Show drives the whole chain queued above: wizard, new database,
                   ' first user and login. The asserts that follow check what that chain left
                   ' behind.
                   Main.Show()

                   Assert.True(Main.Visible)
                   Assert.Equal(database, Settings.DBLocation)
                   Assert.Equal("TRIAL", Main.activation.LicenseVersion)
                   ' Worked example: a trial registered today must expire exactly Today plus 14
                   ' days.
                   Assert.Equal(Today.AddDays(14), Main.activation.ExpiryDate)
                   Assert.True(Main.activation.OK)
                   Assert.Equal("FIRST", Main.Username)
                   Assert.Equal("Jo Bloggs", Main.UserFullName)
                   Assert.True(Main.AdminUser)
                   Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(database), "templates", "Letter.rtf")))
               End Sub)
    End Sub

    ''' <summary>
    ''' An expired licence asks for an order number; the licence server can't be reached, so the
    ''' activation is refused and the program closes.
    ''' </summary>
    <Fact>
    Public Sub AnExpiredLicenceThatCannotBeActivatedClosesTheProgram()
        Ui.Run(Sub()
                   Main.Close()
                   ' True registers a 14-day trial through CheckProductRegistration(14) before the
                   ' expiry is overwritten.
                   UseTestLicence(True)
                   NewDatabase()
                   Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(TestRegistryKey, True)
                   ' The expiry value is stored encrypted with the activation's own key, as the
                   ' program reads it, so the licence is taken as expired.
                   key.SetValue("dexp", LCcrypt.Encrypt("01-Dec-26", Main.activation.EncryptionKey))
                   key.Close()

                   ' Main and its activation are held in locals so the asserts check the same
                   ' objects after the program closes.
                   Dim program As VIPCRM = Main
                   Dim activation As LCactivation = Main.activation
                   Ui.WhenShown("Licence expired", Sub(f)
                                                       ' These answers are queued before the expired dialog
                                                       ' closes, because the input box and the failure
                                                       ' message open after it returns OK.
                                                       Ui.AnswerInput("Activate PelvoTix", "ORDER1")
                                                       Ui.AnswerMessage("Activation failed", DialogResult.OK)
                                                       f.DialogResult = DialogResult.OK
                                                   End Sub)
                   program.Show()
                   ' DoEvents lets the pending close run before the form's disposal is checked.
                   Application.DoEvents()

                   Assert.True(program.IsDisposed)
                   Assert.Equal(" - 1", activation.ErrorCode)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginTakesTheRightPairAndRefusesAWrongOne()
        Ui.Run(Sub()
                   Main.Close()
                   UseTestLicence(True)
                   NewDatabase()
                   AddUser("CLERK", "secret", False)

                   ' The login form is shown modelessly, so the test drives it directly without
                   ' WhenShown.
                   Dim login As New frmLogin
                   login.Show()
                   login.tbUsername.Text = "CLERK"
                   login.tbPassword.Text = "wrong"
                   login.btnLogin.PerformClick()
                   Assert.Equal("Invalid user name or password", login.ssStatus.Text)
                   ' A refused login leaves the user as NONE.
                   Assert.Equal("NONE", Main.Username)

                   login.tbPassword.Text = "secret"
                   login.btnLogin.PerformClick()
                   Assert.Equal("CLERK", Main.Username)
                   ' AddUser sets the first name to "Jo" and the last name to the lower-cased
                   ' username, so CLERK gives "Jo clerk".
                   Assert.Equal("Jo clerk", Main.UserFullName)
                   Assert.False(Main.AdminUser)
                   login.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DatabaseValidTakesATemplateDatabaseOnly()
        Ui.Run(Sub()
                   Main.Close()
                   NewDatabase()
                   Assert.True(Main.DatabaseValid())

                   Dim other As String = Path.Combine(Path.GetDirectoryName(Settings.DBLocation), "notes.mdb")
                   ' This file has the right extension but holds plain text, not the template's
                   ' tables.
                   File.WriteAllText(other, "These are not the tables you are looking for.")
                   Main.SetConnection(other)
                   Assert.False(Main.DatabaseValid())
               End Sub)
    End Sub

End Class
