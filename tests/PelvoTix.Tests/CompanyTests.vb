Imports PelvoTix

''' <summary>
''' The company on the main screen: new, change, delete, with the history that each step writes.
''' </summary>
Public Class CompanyTests

    ''' <summary>
    ''' Rows binds the type to the ? parameter and sorts by CHID, so .Last() on the result is the
    ''' newest history entry of that type.
    ''' </summary>
    Private Shared Function History(ByVal type As String) As List(Of Dictionary(Of String, String))
        Return Rows("SELECT * FROM CompanyHistory WHERE CHType = ? ORDER BY CHID", type)
    End Function

    ''' <summary>
    ''' One company goes through create, update and delete on the main screen, and each stage checks
    ''' both its Companies row and the CompanyHistory entry that the stage writes.
    ''' </summary>
    <Fact>
    Public Sub ACompanyIsCreatedChangedAndDeletedWithItsHistory()
        Ui.Run(Sub()
                   CreateCompany("Acme Ltd")

                   ' Single throws unless exactly one row has this name, so a second company named
                   ' Acme Ltd would fail the test here.
                   Dim company As Dictionary(Of String, String) = Rows("SELECT * FROM Companies WHERE CName = 'Acme Ltd'").Single
                   Assert.Equal(company("CID"), Main.CompanyID)
                   Assert.Equal("ADMIN", company("CCreateUsername"))
                   Assert.Equal("NOT SPECIFIED", company("CBusinessType"))
                   ' A last name containing an apostrophe must come back from the Companies row
                   ' exactly as it was stored.
                   Assert.Equal("O'Brien", company("CContact1LastName"))
                   Assert.Equal("Acme Ltd", History("CREATED").Last()("CHCName"))
                   ' Creating the company also makes it the current one, and that selection writes
                   ' a VIEWED entry carrying its CID.
                   Assert.Equal(company("CID"), History("VIEWED").Last()("CHCID"))
                   Assert.Equal("Acme Ltd", Main.lvCompanies.SelectedItems(0).Text)

                   Main.tbCompanyTown.Text = "York"
                   ' The update reads the screen's boxes, so changing only the town and clicking
                   ' is enough. The row is then read again by CID.
                   Main.btnUpdateCompany.PerformClick()
                   company = Rows("SELECT * FROM Companies WHERE CID = ?", Main.CompanyID).Single
                   Assert.Equal("York", company("CTown"))
                   Assert.Equal("ADMIN", company("CUpdateUsername"))
                   Assert.Equal("ADMIN", History("UPDATED").Last()("CHUsername"))

                   ' A note is added before the delete, so the test can check that deleting the
                   ' company also removes its CompanyNotes rows.
                   Main.AddNote("Called", 1, "GENERAL", "UNKNOWN")
                   ' The answer is queued before the click because the confirmation box is modal
                   ' and would otherwise block. Yes lets the delete go ahead.
                   Ui.AnswerMessage("Confirm deletion", DialogResult.Yes)
                   Main.btnDeleteCompany.PerformClick()
                   Assert.Empty(Rows("SELECT * FROM Companies WHERE CID = ?", company("CID")))
                   Assert.Empty(Rows("SELECT * FROM CompanyNotes WHERE CNCID = ?", company("CID")))
                   Assert.Equal(company("CID"), History("DELETED").Last()("CHCID"))
                   ' Once the company is deleted, no company is current: CompanyID is empty and
                   ' Update is disabled.
                   Assert.Equal("", Main.CompanyID)
                   Assert.False(Main.btnUpdateCompany.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' A name of only spaces counts as no name. The status bar says so, and the Companies count
    ''' stays what it was before.
    ''' </summary>
    <Fact>
    Public Sub ACompanyWithNoNameIsRefused()
        Ui.Run(Sub()
                   StartProgram()
                   Main.tcContacts.SelectedTab = Main.tpCompany
                   Dim before As Integer = Rows("SELECT * FROM Companies").Count
                   Main.tbCompanyName.Text = "  "
                   Main.btnAddCompany.PerformClick()
                   Assert.Equal("Please enter a company name", Main.ssStatus.Text)
                   Assert.Equal(before, Rows("SELECT * FROM Companies").Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' Formatting runs when focus leaves the box, so the test focuses Tel, sets the text, then
    ''' moves focus to Email; "(01234) 567-890" becomes "01234 567890".
    ''' </summary>
    <Fact>
    Public Sub TheTelephoneIsFormattedOnLeavingIt()
        Ui.Run(Sub()
                   StartProgram()
                   Main.tcContacts.SelectedTab = Main.tpCompany
                   Main.tbCompanyTel.Focus()
                   Main.tbCompanyTel.Text = "(01234) 567-890"
                   Main.tbCompanyEmail.Focus()
                   Assert.Equal("01234 567890", Main.tbCompanyTel.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Maintenance > User Fields renames a user field and makes it a number: the company screen's
    ''' label follows, and the field is formatted as a number on leaving it.
    ''' </summary>
    <Fact>
    Public Sub AUserFieldLabelFollowsTheUserFieldsScreen()
        Ui.Run(Sub()
                   StartProgram()
                   Main.tcContacts.SelectedTab = Main.tpCompany
                   ' The handler is registered before the menu click because the maintenance
                   ' screen opens modally. It renames user field 1 and makes it a NUMBER.
                   Ui.WhenShown("PelvoTix: User Field Maintenance", Sub(f)
                                                                        Dim fields As frmUserFieldsMaint = DirectCast(f, frmUserFieldsMaint)
                                                                        fields.tbUserFieldName1.Text = "Account Limit"
                                                                        fields.cbUserFieldType1.Text = "NUMBER"
                                                                        fields.btnUpdate.PerformClick()
                                                                    End Sub)
                   Main.tsmiUserFields.PerformClick()
                   Assert.Equal("Account Limit", Main.lbCompanyUser1.Text)

                   ' Moving focus from User1 to User2 triggers the number format, so "1500"
                   ' becomes "1500.00".
                   Main.tbCompanyUser1.Focus()
                   Main.tbCompanyUser1.Text = "1500"
                   Main.tbCompanyUser2.Focus()
                   Assert.Equal("1500.00", Main.tbCompanyUser1.Text)
               End Sub)
    End Sub

End Class
