Imports PelvoTix

''' <summary>
''' Help, About, the error report, the layout exports and a new database from the File menu.
''' </summary>
Public Class ScreensTests

    <Fact>
    Public Sub HelpShowsTheScreensTextWithTheDatabaseName()
        Ui.Run(Sub()
                   StartProgram()
                   ' Help opens without blocking, so the test finds it among the open forms. Its
                   ' text names the database Test and the database's folder.
                   Main.tsmiHelp.PerformClick()
                   Dim help As frmHelpPopup = Application.OpenForms.OfType(Of frmHelpPopup).Single
                   Assert.True(help.Visible)
                   Assert.Contains("The companies of the database Test, kept in the folder " & Path.GetDirectoryName(Settings.DBLocation), help.rtbHelp.Text)
                   help.Close()
                   ' The help form survives Close undisposed, so the same instance remains.
                   Assert.False(help.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheLicenceAndTheLogo()
        Ui.Run(Sub()
                   StartProgram()
                   ' About opens modally. The handler checks the licence text and the logo, then
                   ' closes the form with its own button.
                   Ui.WhenShown("PelvoTix", Sub(f)
                                                Dim about As frmAbout = DirectCast(f, frmAbout)
                                                Assert.StartsWith("PelvoTix Licence Agreement", about.rtbLicense.Text)
                                                Assert.NotNull(about.PictureBox1.Image)
                                                about.btnClose.PerformClick()
                                            End Sub)
                   Main.tsmiAbout.PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' A failure is appended to the error file and shown; sending it can't reach the report server,
    ''' and the report closes.
    ''' </summary>
    <Fact>
    Public Sub AnErrorIsAppendedToTheFileAndShown()
        Ui.Run(Sub()
                   ' g_frmError is the shared error report. DBErrorMsg shows it with the message
                   ' and the query, SendErrorFile is still false before sending, and Send can't
                   ' reach the server, so the report closes.
                   Dim report As frmError = Main.g_frmError
                   Ui.WhenShown("PelvoTix: Unexpected Error", Sub(f)
                                                                  Assert.Equal("Error: Failure to test", report.lbError.Text)
                                                                  Assert.Contains("Query: SELECT 1", report.tbErrorDetails.Text)
                                                                  Assert.False(report.SendErrorFile)
                                                                  report.btnSend.PerformClick()
                                                              End Sub)
                   report.DBErrorMsg("Failure to test", "SELECT 1")
                   Assert.False(report.Visible)
                   ' The error file is appended over many runs, so only the text after the last
                   ' "Message: Failure to test" is read. Its first line starting "Query:" must be
                   ' "Query: SELECT 1", with both CRLF and LF line ends handled.
                   Assert.EndsWith("Query: SELECT 1", File.ReadAllText(report.ErrorFile).Split({"Message: Failure to test"}, StringSplitOptions.None).Last.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).First(Function(l) l.StartsWith("Query:")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Each layout form writes a header line for each tab page and a line for each of its boxes; an
    ''' error label is written hidden.
    ''' </summary>
    <Fact>
    Public Sub EachLayoutFormExportsItsLayout()
        Ui.Run(Sub()
                   StartProgram()
                   ' ExportCurrentLayout is called by name through CallByName because the three
                   ' forms are held as plain Form.
                   For Each layout As Form In New Form() {New SimplifiedCompany, New SimplifiedContact, New ComprehensiveContactBased}
                       layout.Show()
                       Dim file As String = Path.GetTempFileName
                       CallByName(layout, "ExportCurrentLayout", CallType.Method, file)
                       Dim lines As String() = IO.File.ReadAllLines(file)
                       Dim tabs As TabControl = DirectCast(Ui.Descendants(layout).Single(Function(c) c.Name = "tcContacts"), TabControl)

                       ' The layout file has one "tcContacts," line for each tab page. Each tb or
                       ' cb box on a page has exactly one line that starts with the page name and
                       ' has the box name as its fourth field.
                       Assert.Equal(tabs.TabPages.Count, lines.Count(Function(l) l.StartsWith("tcContacts,")))
                       For Each page As TabPage In tabs.TabPages
                           For Each box As Control In page.Controls.Cast(Of Control).Where(Function(c) c.Name.StartsWith("tb") OrElse c.Name.StartsWith("cb"))
                               Assert.Single(lines, Function(l) l.StartsWith(page.Name & ",") AndAlso l.Split(","c)(3) = box.Name)
                           Next
                       Next
                       ' At least one line's fourth field starts with lbErr, and every such line
                       ' ends ",False", which is how an error label is written hidden.
                       Assert.NotEmpty(lines.Where(Function(l) l.Split(","c)(3).StartsWith("lbErr")))
                       Assert.All(lines.Where(Function(l) l.Split(","c)(3).StartsWith("lbErr")), Sub(l) Assert.EndsWith(",False", l))
                       layout.Close()
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' File > Open Database: a file that isn't a PelvoTix database is refused and the one in use
    ''' stays.
    ''' </summary>
    <Fact>
    Public Sub FileOpenDatabaseRefusesAFileThatIsNotOne()
        Ui.Run(Sub()
                   CreateCompany("Kept Ltd")
                   Dim kept As String = Settings.DBLocation
                   ' A text file named other.mdb is put beside the database. The Open dialog's
                   ' editable combo gets its path, Open is pressed, and the Invalid Database box
                   ' is answered with OK.
                   Dim other As String = Path.Combine(Path.GetDirectoryName(kept), "other.mdb")
                   File.WriteAllText(other, "not a database")
                   Ui.WhenShown("Open PelvoTix database", Sub(f)
                                                              Ui.Descendants(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = other
                                                              Ui.AnswerMessage("Invalid Database", DialogResult.OK)
                                                              Ui.Descendants(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                                                          End Sub)
                   Main.tsmiOpenDatabase.PerformClick()

                   Assert.Equal(kept, Settings.DBLocation)
                   ' The old database is still valid and Kept Ltd is still listed, so the refused
                   ' file changed nothing.
                   Assert.True(Main.DatabaseValid())
                   Assert.Contains("Kept Ltd", Main.lvCompanies.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub FileNewDatabaseCreatesOneAndPutsItInUse()
        Ui.Run(Sub()
                   CreateCompany("Old Database Ltd")
                   Dim database As String = Path.Combine(Path.GetDirectoryName(Settings.DBLocation), "Second.mdb")
                   ' The answers for creating the database are queued before the menu click,
                   ' because the dialogs are modal.
                   CreateDatabaseWhenAsked(database)
                   Main.tsmiNewDatabase.PerformClick()

                   Assert.Equal(database, Settings.DBLocation)
                   Assert.Empty(Main.lvCompanies.Items)
                   Assert.Equal("", Main.CompanyID)
                   ' The new database starts with no companies, no current company, and NOT
                   ' SPECIFIED as its only business type.
                   Assert.Equal({"NOT SPECIFIED"}, Main.cbCompanyBusinessType.Items.Cast(Of Object).Select(Function(i) i.ToString))
               End Sub)
    End Sub

End Class
