Imports PelvoTix

''' <summary>
''' The current company's notes, events, purchases and contact, each from its place on the main
''' screen.
''' </summary>
Public Class CompanyTabsTests

    <Fact>
    Public Sub ANoteAddedToTheCompanyIsListedAndShown()
        Ui.Run(Sub()
                   Dim cid As String = CreateCompany("Notes Ltd")
                   Main.tcContacts.SelectedTab = Main.tpNotes
                   Ui.WhenShown("PelvoTix: Add note to company NOTES LTD", Sub(f)
                                                                              Dim note As frmNoteAdd = DirectCast(f, frmNoteAdd)
                                                                              note.tbNewNote.Text = "Wants a quote"
                                                                              note.rbGreen.Checked = True
                                                                              note.btnNote.PerformClick()
                                                                          End Sub)
                   Main.btnNoteAdd.PerformClick()

                   Dim row As Dictionary(Of String, String) = Rows("SELECT * FROM CompanyNotes WHERE CNCID = ?", cid).Single
                   Assert.Equal("0", row("CNColour"))
                   Assert.Equal("GENERAL", row("CNType"))
                   Assert.Equal("ADMIN", row("CNUser"))
                   Assert.Equal("Wants a quote", Main.lvNotes.Items(0).SubItems(3).Text)
                   Assert.Equal(Drawing.Color.Green, Main.lvNotes.Items(0).ForeColor)

                   Dim display As New frmNoteDisplay
                   display.NoteType = "COMPANY"
                   display.NoteID = Main.lvNotes.Items(0).Tag
                   display.Show()
                   Assert.Equal("Wants a quote", display.tbNoteDetail.Text)
                   Assert.Equal("Note taken on: " & Format(Now, "dd-MMM-yy") & " at " & Format(CDate(row("CNTakenDateTime")), "HH:mm") & " By Jo admin", display.lbNoteInfo.Text)
                   display.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactMadeSetsTheLastContactDateAndAddsANote()
        Ui.Run(Sub()
                   Dim cid As String = CreateCompany("Contact Ltd")
                   Ui.WhenShown("PelvoTix: Contact made", Sub(f)
                                                              Dim contact As frmContactMade = DirectCast(f, frmContactMade)
                                                              contact.tbContactDetail.Text = "Spoke to Sean"
                                                              contact.btnUpdate.PerformClick()
                                                          End Sub)
                   Main.btnCompanyContacted.PerformClick()

                   Assert.Equal(Today.ToShortDateString, Rows("SELECT * FROM Companies WHERE CID = ?", cid).Single()("CLastContactDate"))
                   Assert.Equal(Format(Today, "dd-MMM-yy"), Main.tbLastContactDate.Text)
                   Dim note As Dictionary(Of String, String) = Rows("SELECT * FROM CompanyNotes WHERE CNCID = ?", cid).Single
                   Assert.Equal("Contact made on: " & Format(Today, "dd-MMM-yy") & " by Phone: Spoke to Sean", note("CNDetail"))
                   Assert.Equal("SYSTEM", note("CNType"))

                   ' Loaded again, the company shows the date as the contact screen did.
                   CreateCompany("Other Ltd")
                   Main.lvCompanies.Items.Cast(Of ListViewItem).Single(Function(i) CStr(i.Tag) = cid).Selected = True
                   Assert.Equal(Format(Today, "dd-MMM-yy"), Main.tbLastContactDate.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub APurchaseIsAddedThenChanged()
        Ui.Run(Sub()
                   Dim cid As String = CreateCompany("Purchase Ltd")
                   Main.tcContacts.SelectedTab = Main.tpPurchases
                   Ui.WhenShown("PelvoTix: Add New Purchase to Purchase Ltd", Sub(f)
                                                                                 Dim purchase As frmPurchaseMaint = DirectCast(f, frmPurchaseMaint)
                                                                                 purchase.tbCode.Text = "W1"
                                                                                 purchase.tbDesc.Text = "Widget"
                                                                                 purchase.tbCost.Text = "2.5"
                                                                                 purchase.tbQty.Text = "4"
                                                                                 purchase.btnAddUpdate.PerformClick()
                                                                             End Sub)
                   Main.btnPurchaseAdd.PerformClick()

                   Dim row As Dictionary(Of String, String) = Rows("SELECT * FROM Purchases WHERE PCID = ?", cid).Single
                   Assert.Equal("10", row("PTotal"))
                   Assert.Equal("10.00", Main.lvPurchases.Items(0).SubItems(5).Text)

                   Dim change As New frmPurchaseMaint
                   change.Mode = "UPDATE"
                   change.PurchaseID = Main.lvPurchases.Items(0).Tag
                   Ui.WhenShown("PelvoTix: Update Purchase for User Purchase Ltd", Sub(f)
                                                                                      Assert.Equal("2.50", change.tbCost.Text)
                                                                                      change.tbQty.Text = "6"
                                                                                      change.btnAddUpdate.PerformClick()
                                                                                  End Sub)
                   change.ShowDialog()

                   row = Rows("SELECT * FROM Purchases WHERE PCID = ?", cid).Single
                   Assert.Equal("15", row("PTotal"))
                   Assert.Equal("6", row("PQty"))
                   Assert.Equal({"New purchase added", "Purchase updated"}, Rows("SELECT * FROM CompanyNotes WHERE CNCID = ? ORDER BY CNID", cid).Select(Function(n) n("CNDetail")))
               End Sub)
    End Sub

    <Fact>
    Public Sub ANewEventIsFilledInThenCompleted()
        Ui.Run(Sub()
                   Dim cid As String = CreateCompany("Event Ltd")
                   Main.tcContacts.SelectedTab = Main.tpEvents
                   Ui.WhenShown("PelvoTix: Update event", Sub(f)
                                                              Dim update As frmEventUpdate = DirectCast(f, frmEventUpdate)
                                                              Assert.Equal("09:00", update.cbEventTime.Text)
                                                              update.tbEventDetail.Text = "Call back"
                                                              update.btnUpdate.PerformClick()
                                                          End Sub)
                   Main.btnEventNew.PerformClick()
                   Assert.Equal("Call back", Main.lvEvents.Items(0).SubItems(3).Text)

                   Main.lvEvents.Items(0).Selected = True
                   Ui.WhenShown("PelvoTix: Event completed", Sub(f)
                                                                 Dim update As frmEventUpdate = DirectCast(f, frmEventUpdate)
                                                                 update.tbNote.Text = "Done"
                                                                 update.btnUpdate.PerformClick()
                                                             End Sub)
                   Main.btnEventComplete.PerformClick()

                   Dim row As Dictionary(Of String, String) = Rows("SELECT * FROM CompanyEvents WHERE CECID = ?", cid).Single
                   Assert.Equal("COMPLETED", row("CEStatus"))
                   Assert.Equal("ADMIN", row("CECompletedUsername"))
                   Assert.Equal("Done", row("CECompletedNote"))
                   Assert.Equal("COMPLETED", Main.lvEvents.Items(0).SubItems(4).Text)
                   Assert.StartsWith("Event Completed: 'Call back' by Jo admin", Rows("SELECT * FROM CompanyNotes WHERE CNCID = ? ORDER BY CNID DESC", cid).First()("CNDetail"))

                   ' A user who is no admin changes an event that they raised for the admin: it stays the admin's.
                   Execute("UPDATE CompanyEvents SET CEEventUsernameEntered = 'CLERK' WHERE CECID = ?", cid)
                   Main.Username = "CLERK"
                   Main.UserFullName = "Jo clerk"
                   Main.AdminUser = False
                   Main.lvEvents.Items(0).Selected = True
                   Ui.WhenShown("PelvoTix: Update event", Sub(f) DirectCast(f, frmEventUpdate).btnUpdate.PerformClick())
                   Main.btnEventUpdate.PerformClick()
                   Main.Username = "ADMIN"
                   Main.UserFullName = "Jo admin"
                   Main.AdminUser = True
                   Assert.Equal("ADMIN", Rows("SELECT * FROM CompanyEvents WHERE CECID = ?", cid).Single()("CEAllocatedTo"))
               End Sub)
    End Sub

End Class
