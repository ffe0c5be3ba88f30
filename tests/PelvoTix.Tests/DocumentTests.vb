Imports PelvoTix

''' <summary>
''' Documents filled from the templates: printed on the stand-in printer, saved to the company, and
''' the templates themselves.
''' </summary>
Public Class DocumentTests

    ' The documents screen with the sample letter filled for the current company.
    Private Shared Function FillLetter() As frmPrintDetails
        ' Show and DoEvents let the form load and build its template buttons before one is looked
        ' up. Single fails unless exactly one button reads Letter.
        Dim print As New frmPrintDetails
        print.Show()
        Application.DoEvents()
        print.flpTemplates.Controls.Cast(Of Button).Single(Function(b) b.Text = "Letter").PerformClick()
        Return print
    End Function

    ' The text of a PDF, each page ended by a form feed.
    Private Shared Function PdfText(ByVal pdf As String) As String
        ' pdftotext writes to "-", which is standard output. The output is read to the end before
        ' WaitForExit, so a full pipe can't stall the child process. The path is quoted because it
        ' may contain spaces.
        Dim info As New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(info)
            Dim output As String = p.StandardOutput.ReadToEnd
            p.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>
    ''' The letter is filled with the company, its address one line to each part, previewed and then
    ''' printed: a PDF of the letter appears on the printer, with as many pages as were printed.
    ''' </summary>
    <Fact>
    Public Sub TheLetterIsFilledForTheCompanyAndPrinted()
        Ui.Run(Sub()
                   CreateCompany("Print Ltd")
                   Dim print As frmPrintDetails = FillLetter()
                   ' The address parts are separated by vbLf because RichTextBox.Text uses LF line
                   ' ends.
                   Assert.Contains("Print Ltd" & vbLf & "1 High Street" & vbLf & "Leeds" & vbLf & "LS1 1AA" & vbLf, print.rtbReport.Text)
                   Assert.Contains("Dear Sean,", print.rtbReport.Text)
                   Assert.Contains("Jo admin", print.rtbReport.Text)

                   ' The printed PDF is expected in the PDF folder under the user's personal
                   ' folder. The files already there are recorded first, so only a newly written
                   ' one is taken.
                   Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
                   Dim before As New HashSet(Of String)(If(Directory.Exists(folder), Directory.GetFiles(folder), {}))
                   Dim pages As Integer = 0
                   ' Each PrintPage event is one page, so the counter gives the page count of a
                   ' run. It is reset to 0 between the preview and the real print.
                   AddHandler print.PrintDocument1.PrintPage, Sub() pages += 1
                   Ui.WhenShown(print.PrintPreviewDialog1.Text, Sub(f)
                                                                     ' The preview makes its pages when it is first painted.
                                                                     For wait As Integer = 1 To 100
                                                                         If pages > 0 Then Exit For
                                                                         Application.DoEvents()
                                                                         Threading.Thread.Sleep(50)
                                                                     Next
                                                                     f.Close()
                                                                 End Sub)
                   print.btnPrintPreview.PerformClick()
                   Assert.Equal(1, pages)
                   pages = 0
                   ' Answering the Print dialog with OK sends the job to the selected printer
                   ' without user input.
                   Ui.WhenShown("Print", Sub(f) f.DialogResult = DialogResult.OK)
                   print.btnPrint.PerformClick()
                   Assert.Equal(1, pages)

                   Dim pdf As String = Nothing
                   ' The PDF appears some time after printing, so the folder is polled up to 60
                   ' times at 500 ms, about 30 seconds.
                   For wait As Integer = 1 To 60
                       pdf = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf").FirstOrDefault(Function(f) Not before.Contains(f)), Nothing)
                       If pdf IsNot Nothing Then Exit For
                       Threading.Thread.Sleep(500)
                   Next
                   Assert.NotNull(pdf)
                   ' The extra half second gives the printer time to finish writing the file after
                   ' its name appears.
                   Threading.Thread.Sleep(500)
                   Dim text As String = PdfText(pdf)
                   Assert.Contains("Print Ltd", text)
                   ' The PDF must hold exactly as many pages as PrintPage reported for the print
                   ' run, which is 1 here.
                   Assert.Equal(pages, text.Count(Function(c) c = vbFormFeed))
                   ' ChangeMade is cleared before closing, so the form closes as if nothing were
                   ' unsaved.
                   print.ChangeMade = False
                   print.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ALongTextIsPrintedOnMorePages()
        Ui.Run(Sub()
                   CreateCompany("Long Ltd")
                   Dim print As frmPrintDetails = FillLetter()
                   ' Ninety numbered lines joined by LF replace the letter. That is more than one
                   ' page holds, and the expected count is 2.
                   print.rtbReport.Text = String.Join(vbLf, Enumerable.Range(1, 90).Select(Function(i) "Line " & i))
                   Dim pages As Integer = 0
                   AddHandler print.PrintDocument1.PrintPage, Sub() pages += 1
                   ' PreviewPrintController renders pages in memory, so Print() raises PrintPage
                   ' for each page with no printer or dialog involved.
                   print.PrintDocument1.PrintController = New Drawing.Printing.PreviewPrintController
                   print.PrintDocument1.Print()
                   Assert.Equal(2, pages)
                   print.ChangeMade = False
                   print.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Saving to the contact only writes Documents\&lt;CID&gt;\Welcome.rtf beside the database, and
    ''' the main screen's Documents tab then lists only that file.
    ''' </summary>
    <Fact>
    Public Sub SavedToTheCompanyOnlyTheDocumentIsListedOnTheMainScreen()
        Ui.Run(Sub()
                   Dim cid As String = CreateCompany("Save Ltd")
                   Main.tcContacts.SelectedTab = Main.tpDocuments
                   Ui.WhenShown("PelvoTix: Reports", Sub(f)
                                                         Dim print As frmPrintDetails = DirectCast(f, frmPrintDetails)
                                                         print.flpTemplates.Controls.Cast(Of Button).Single(Function(b) b.Text = "Letter").PerformClick()
                                                         ' The name prompt is answered before the save click
                                                         ' because the input box is modal.
                                                         Ui.AnswerInput("Enter document name", "Welcome")
                                                         print.btnSaveFileContactOnly.PerformClick()
                                                         print.Close()
                                                     End Sub)
                   ' Main's Print button opens the reports screen, and the handler above runs
                   ' inside it.
                   Main.btnPrint.PerformClick()

                   Dim saved As String = Path.Combine(Path.GetDirectoryName(Settings.DBLocation), "Documents", cid, "Welcome.rtf")
                   Assert.Contains("Save Ltd", File.ReadAllText(saved))
                   ' The list must be exactly Welcome.rtf, so the Letter template itself is not
                   ' listed among the company's documents.
                   Assert.Equal({"Welcome.rtf"}, Main.lvDocuments.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
               End Sub)
    End Sub

    ''' <summary>
    ''' A new blank template with a field inserted, previewed on the company, then saved as a new
    ''' template that the documents screen offers.
    ''' </summary>
    <Fact>
    Public Sub ANewTemplateWithAFieldIsPreviewedAndSaved()
        Ui.Run(Sub()
                   CreateCompany("Template Ltd")
                   Dim editor As New frmTemplateEditor
                   editor.Show()
                   editor.btnNewBlank.PerformClick()
                   ' Clicking the link whose Tag is CNAME inserts the field as "<CNAME>" into the
                   ' blank template.
                   Ui.Click(editor.flp.Controls.OfType(Of LinkLabel).Single(Function(l) CStr(l.Tag) = "CNAME"))
                   Assert.Equal("<CNAME>", editor.rtbReport.Text.Trim)

                   editor.btnPreview.PerformClick()
                   ' After Next is pressed until it disables, PreviewRec equals the number of
                   ' companies (for example 3 when there are three), and the record shown is the
                   ' newest company.
                   Dim last As Integer = Rows("SELECT * FROM Companies").Count
                   Do While editor.btnPreviewNext.Enabled
                       editor.btnPreviewNext.PerformClick()
                   Loop
                   Assert.Equal(last, editor.PreviewRec)
                   Assert.Equal("Template Ltd", editor.rtbReport.Text.Trim)
                   ' Pressing Preview a second time returns from the record to the template text
                   ' with its field.
                   editor.btnPreview.PerformClick()
                   Assert.Equal("<CNAME>", editor.rtbReport.Text.Trim)

                   ' The template name is queued before Save As because the input box is modal.
                   Ui.AnswerInput("New template", "Named")
                   editor.btnSaveAs.PerformClick()

                   ' A field inserted into bold text leaves it bold.
                   editor.rtbReport.Select(0, editor.rtbReport.TextLength)
                   editor.rtbReport.SelectionFont = New Drawing.Font(editor.rtbReport.Font, Drawing.FontStyle.Bold)
                   Ui.Click(editor.flp.Controls.OfType(Of LinkLabel).Single(Function(l) CStr(l.Tag) = "CTOWN"))
                   Assert.Contains("<CTOWN>", editor.rtbReport.Text)
                   ' Selecting the first character of the existing "<CNAME>" field lets the test
                   ' read its font after CTOWN was inserted over the bold selection.
                   editor.rtbReport.Select(editor.rtbReport.Text.IndexOf("<CNAME>"), 1)
                   Assert.True(editor.rtbReport.SelectionFont.Bold)
                   editor.Close()
                   ' The saved template file in the templates folder beside the database holds the
                   ' field placeholder, not a company's values.
                   Assert.Contains("<CNAME>", File.ReadAllText(Path.Combine(Path.GetDirectoryName(Settings.DBLocation), "templates", "Named.rtf")))

                   ' The saved template, changed and previewed, can't be saved with the record in it.
                   Dim edit As New frmTemplateEditor
                   edit.Show()
                   edit.btnEdit.PerformClick()
                   edit.flp.Controls.OfType(Of Button).Single(Function(b) b.Text = "Named").PerformClick()
                   Ui.Click(edit.flp.Controls.OfType(Of LinkLabel).Single(Function(l) CStr(l.Tag) = "CTOWN"))
                   ' Inserting a field marks the reopened template as changed and enables Save.
                   ' While the preview shows a record, Save is disabled.
                   Assert.True(edit.btnSave.Enabled)
                   edit.btnPreview.PerformClick()
                   Assert.False(edit.btnSave.Enabled)
                   edit.Close()
               End Sub)
    End Sub

End Class
