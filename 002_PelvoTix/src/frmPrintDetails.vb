' Shows each rich-text template found in a templates folder beside the database as a button, loads
' the chosen one into rtbReport, fills it from the current company's database row, and lets the
' user restyle, print, preview and save it. ChangeMade is the shared unsaved-edit flag:
' TextChanged and template loading raise it, a successful SaveDocument clears it, and closing the
' form or picking another template asks to save while it is set. The action buttons stay disabled
' after Shown until a template button is clicked. Saving always writes a copy into a per-company
' Documents folder, and optionally first to a file the user picks.
Imports System.Windows.Forms
Imports System.Data.OleDb
Public Class frmPrintDetails

#Region " Constructors & destructors "

#End Region

#Region " Member functions & subs "

#End Region

#Region " Member events "

#End Region

    ''' <summary>
    ''' Unsaved-edit flag, written through ChangeMade so that btnSaveFile tracks it.
    ''' </summary>
    Private m_changemade As Boolean
    ''' <summary>
    ''' File name without folder; it becomes the file's name inside the company document folder.
    ''' </summary>
    Private m_DocumentName As String
    ''' <summary>
    ''' Full path picked in the save dialog; a contact-only save leaves it as it was, and
    ''' btnEdit_Click opens it.
    ''' </summary>
    Private m_DocumentFileName As String
    ''' <summary>
    ''' Character index where the next printed page starts; BeginPrint resets it and each PrintPage
    ''' advances it.
    ''' </summary>
    Private checkPrint As Integer

    ''' <summary>
    ''' The setter also switches btnSaveFile, so clearing the flag after a save greys that button
    ''' out while the other action buttons stay enabled.
    ''' </summary>
    Public Property ChangeMade() As Boolean
        Get
            ChangeMade = m_changemade
        End Get

        Set(ByVal Value As Boolean)
            If Value = True Then
                btnSaveFile.Enabled = True
            Else
                btnSaveFile.Enabled = False
            End If
            m_changemade = Value
        End Set
    End Property

    Public Property DocumentName() As String
        Get
            DocumentName = m_DocumentName
        End Get

        Set(ByVal Value As String)
            m_DocumentName = Value
        End Set
    End Property

    Public Property DocumentFileName() As String
        Get
            DocumentFileName = m_DocumentFileName
        End Get

        Set(ByVal Value As String)
            m_DocumentFileName = Value
        End Set
    End Property

    ''' <summary>
    ''' With no unsaved changes the form closes silently. Cancel keeps it open, No closes without
    ''' saving, and Yes runs the dialog save and keeps the form open when that returns False, for
    ''' example when the user cancels the file dialog.
    ''' </summary>
    Private Sub frmPrintDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim msgbutton As DialogResult

        If Not ChangeMade Then
            Exit Sub
        End If

        msgbutton = System.Windows.Forms.MessageBox.Show("Do you want to save this document", _
                                                                         "Save document?", _
                                                                          MessageBoxButtons.YesNoCancel, _
                                                                           MessageBoxIcon.Question)
        If msgbutton = Windows.Forms.DialogResult.Cancel Then
            e.Cancel = True
            Exit Sub
        End If

        If msgbutton = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        If Not SaveDocument(False) Then
            e.Cancel = True
        End If


    End Sub

    Private Sub frmPrintDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VIPCRM.SetupForm(Me)
        ' Only admin users can reach template maintenance.
        If VIPCRM.AdminUser = False Then
            btnTemplateMaint.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs once the form is visible. Refresh repaints the status text and wait cursor before the
    ''' folder scan blocks the UI thread. The action buttons stay disabled until btnTemplateClick
    ''' re-enables them.
    ''' </summary>
    Private Sub frmPrintDetails_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ssStatus.Text = "Loading available templates"
        'Run code to load available templates
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        LoadButtonsForTemplates()
        Me.Cursor = Cursors.Default
        ssStatus.Text = "Select template by clicking a button on the left"
        'Disable buttons
        ChangeMade = False

        btnFont.Enabled = False
        btnPageSetup.Enabled = False
        btnPrintPreview.Enabled = False
        btnPrint.Enabled = False
        btnSaveFile.Enabled = False
        btnSaveFileContactOnly.Enabled = False
        btnEdit.Enabled = False
    End Sub

    ''' <summary>
    ''' Adds one button per .rtf file directly inside the templates folder next to the database
    ''' file; for a DBLocation of C:\Data\crm.mdb, the file C:\Data\templates\Letter.rtf gives a
    ''' button captioned "Letter". The Tag keeps the full path for btnTemplateClick. Replace is
    ''' case-sensitive, so Letter.RTF keeps its extension in the caption. Existing buttons are never
    ''' cleared, and this runs only from Shown.
    ''' </summary>
    Private Sub LoadButtonsForTemplates()

        Dim btnNewButton As Button

        'Add template buttons
        For Each strFiles As String In My.Computer.FileSystem.GetFiles( _
              My.Computer.FileSystem.GetParentPath(My.Settings.DBLocation) + "\templates\", _
                   FileIO.SearchOption.SearchTopLevelOnly, "*.rtf")

            'Do not include temp files created by microsoft word when a rich text file is open in MS word.
            If My.Computer.FileSystem.GetName(strFiles).StartsWith("~") Then Continue For

            btnNewButton = New Button
            btnNewButton.Font = New Font(btnNewButton.Font, FontStyle.Bold)
            btnNewButton.Text = My.Computer.FileSystem.GetName(strFiles).Replace(".rtf", "")
            btnNewButton.Tag = strFiles

            btnNewButton.Size = New Size(160, 50)
            btnNewButton.UseVisualStyleBackColor = True
            btnNewButton.ForeColor = System.Drawing.Color.Black
            flpTemplates.Controls.Add(btnNewButton)

            ' Every template button shares this handler, which reads the path from the sender's
            ' Tag.
            AddHandler btnNewButton.Click, AddressOf btnTemplateClick

        Next
    End Sub

    ''' <summary>
    ''' Before switching templates with unsaved changes: Cancel aborts, Yes saves through the dialog
    ''' and aborts if that save fails, and No discards the current text. It then enables the action
    ''' buttons, loads the file and substitutes company data.
    ''' </summary>
    Private Sub btnTemplateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Code to save document post changes

        Dim msgbutton As DialogResult
        Dim btnTemplate As Button

        If ChangeMade Then

            msgbutton = System.Windows.Forms.MessageBox.Show("Do you want to save this document", _
                                                               "Save document?", _
                                                                MessageBoxButtons.YesNoCancel, _
                                                                 MessageBoxIcon.Question)
            If msgbutton = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            If msgbutton = Windows.Forms.DialogResult.Yes Then
                If Not SaveDocument(False) Then Exit Sub
            End If

        End If

        ' Marks the newly loaded letter as unsaved, so closing or switching will prompt; loading
        ' the file also raises TextChanged, which sets the flag again.
        ChangeMade = True

        btnFont.Enabled = True
        btnPageSetup.Enabled = True
        btnPrintPreview.Enabled = True
        btnPrint.Enabled = True
        btnSaveFile.Enabled = True
        btnSaveFileContactOnly.Enabled = True

        btnEdit.Enabled = True

        ' TryCast yields Nothing for a non-Button sender; only template buttons are wired to this
        ' handler.
        btnTemplate = TryCast(sender, Button)

        'Open appropriate template form
        Try
            ' Tag is an Object holding the path string given to LoadFile.
            rtbReport.LoadFile(btnTemplate.Tag, RichTextBoxStreamType.RichText)

        Catch ex As Exception
            MessageBox.Show("Unable to open template as the file is already open or is not a valid 'Rich Text File' (*.rtf). " & _
                            "Please close the file and try again", "Failure to open template", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ' On failure BuildTemplate is skipped and the box keeps whatever text it held before,
            ' with the buttons left enabled.
            Exit Sub
        End Try

        'Populate report as appropriate
        BuildTemplate()

        ChangeMade = True
        ssStatus.Text = "You can now edit the text in the box, change fonts and change colours"

    End Sub

    Private Sub BuildTemplate()
        Dim cmdData As OleDbCommand
        Dim intRecordCount As Object
        Dim dtrData As OleDbDataReader
        Dim strSQL As String

        strSQL = "SELECT * FROM Companies WHERE CID = ?"

        cmdData = New OleDbCommand(strSQL, VIPCRM.cnn1)
        cmdData.Parameters.AddWithValue("@CID", VIPCRM.CompanyID)
        intRecordCount = 0

        Try
            ' The shared connection is opened here and closed in Finally, including after an
            ' error, so the next Open elsewhere does not find it already open.
            VIPCRM.cnn1.Open()
            dtrData = cmdData.ExecuteReader

            If dtrData.Read Then
                VIPCRM.SubstituteKeywords(dtrData, rtbReport)
            End If

            dtrData.Close()

        Catch ex As Exception
            ' Errors go to the shared error form together with the SQL text; the template stays
            ' loaded.
            VIPCRM.g_frmError.DBErrorMsg("Unable to load contact to print", strSQL, ex)
            'Error loading data
        Finally
            VIPCRM.cnn1.Close()
        End Try

        'Sort user full name out
        rtbReport.Rtf = rtbReport.Rtf.Replace("<USERFULLNAME>", VIPCRM.UserFullName)

    End Sub

    ''' <summary>
    ''' Raised once at the start of each print or preview run, so every run begins at character 0.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        checkPrint = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Print receives the start and end character plus the page arguments and returns the index
        ' the next page starts at. For 5000 characters where page one fits 3000, it returns 3000,
        ' which is less than 5000, so another page follows; the second call returns 5000 and
        ' printing stops.
        checkPrint = rtbReport.Print(checkPrint, rtbReport.TextLength, e)
        If checkPrint < rtbReport.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        PageSetupDialog1.ShowDialog()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Printing happens only when the user confirms the print dialog.
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            ' Under Mono a preview leaves its own controller on the shared PrintDocument1.
            PrintDocument1.PrintController = New Printing.StandardPrintController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        ' Gives PrintDocument1 the preview's controller again, which a print replaced.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub btnSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFile.Click
        SaveDocument(False)
    End Sub

    Private Sub btnSaveFileContactOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFileContactOnly.Click
        SaveDocument(True)
    End Sub

    ''' <summary>
    ''' Contact-only mode asks for a name and writes only to the company folder; otherwise the user
    ''' picks a file, the text is saved there, and a copy under the same name goes to the company
    ''' folder. The company path is the parent of DBLocation, then \Documents\, then CompanyID, then
    ''' DocumentName: "Quote" for company 42 with \\srv\crm\data.mdb becomes
    ''' \\srv\crm\Documents\42\Quote.rtf. It returns True and clears ChangeMade only once the
    ''' company copy has been written.
    ''' </summary>
    Private Function SaveDocument(ByVal savetocontactonly As Boolean) As Boolean
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Description: Save document into company
        '----------------------------------------------------------------------------------------------------------------------------------------
        Dim strSaveFolder As String
        Dim dlgSave As New SaveFileDialog
        Dim strFileName As String

        'Step 0: If document to be saved to contact only, get file name
        strFileName = ""
        If savetocontactonly Then
            'save to contact only
            strFileName = InputBox(vbCrLf & "Please enter a name for this document", "Enter document name", "Document1")
            ' InputBox returns an empty string both on Cancel and for a blank entry; either one
            ' abandons the save.
            If strFileName = "" Then
                ssStatus.Text = "Document not saved"
                Return False
            End If
            ' EndsWith is case-sensitive, so "Quote.RTF" becomes "Quote.RTF.rtf".
            If Not strFileName.EndsWith(".rtf") Then
                strFileName = strFileName & ".rtf"
            End If
            DocumentName = strFileName
        Else

            'Step 1: Get file name and file location
            dlgSave.AddExtension = True
            dlgSave.Filter = "PelvoTix document |*.rtf"
            dlgSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            dlgSave.OverwritePrompt = True
            dlgSave.ValidateNames = True
            dlgSave.Title = "Save PelvoTix document"
            dlgSave.CheckPathExists = True

            ' Closing the dialog without choosing a file also returns Cancel.
            If dlgSave.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                ssStatus.Text = "PelvoTix document has not been saved"
                Return False
            Else
                ' Reusing the chosen name means a company file of the same name is replaced
                ' without asking, since OverwritePrompt applies only to the dialog's own location.
                DocumentName = My.Computer.FileSystem.GetName(dlgSave.FileName)
                DocumentFileName = dlgSave.FileName
            End If

            Me.Cursor = Cursors.WaitCursor

            'Step 2: Export file to selected location
            Try
                rtbReport.SaveFile(dlgSave.FileName, RichTextBoxStreamType.RichText)
            Catch ex As Exception
                MessageBox.Show("Failure save document. This could be due to permissions or a network problem. Please contact your system administrator", _
                                "Failure to create system document folder", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Me.Cursor = Cursors.Default
                ' The document list is reloaded before returning False.
                VIPCRM.LoadDocuments()
                Me.Cursor = Cursors.Default
                Return False
            Finally

            End Try

        End If


        'Save file to document repository folder
        strSaveFolder = My.Computer.FileSystem.GetParentPath(My.Settings.DBLocation) + "\Documents"

        'Step 4: Create system document folder
        If My.Computer.FileSystem.DirectoryExists(strSaveFolder) = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(strSaveFolder)
            Catch ex As Exception
                MessageBox.Show("Failure to create system document folder. This could be due to permissions or a network problem. Please contact your system administrator", _
                                "Failure to create system document folder", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Me.Cursor = Cursors.Default
                Return False
            End Try
        End If


        ' One subfolder per company, created on first save.
        strSaveFolder = strSaveFolder + "\" + VIPCRM.CompanyID
        'Step 3: Create company specific document folder
        If Not My.Computer.FileSystem.DirectoryExists(strSaveFolder) Then
            Try
                My.Computer.FileSystem.CreateDirectory(strSaveFolder)
            Catch ex As Exception
                MessageBox.Show("Failure to create company document folder within system document folder. This could be due to permissions or a network problem. Please contact your system administrator", _
                                "Failure to create system document folder", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Me.Cursor = Cursors.Default
                Return False
            End Try
        End If

        'Save document
        strSaveFolder = strSaveFolder & "\" & DocumentName

        Try
            ' If this fails after the dialog copy was written, the external file exists but the
            ' method returns False and ChangeMade stays True.
            rtbReport.SaveFile(strSaveFolder, RichTextBoxStreamType.RichText)
        Catch ex As Exception
            MessageBox.Show("Failure to save document to company document folder. This could be due to permissions or a network problem. Please contact your system administrator", _
                            "Failure to create system document folder", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Me.Cursor = Cursors.Default
            VIPCRM.LoadDocuments()
            Me.Cursor = Cursors.Default
            Return False
        Finally

        End Try

        'If we ger this far the document has been successfully saved
        'Reload all contact documents
        VIPCRM.LoadDocuments()
        ' The status text reflects whether the dialog path was used.
        If savetocontactonly Then
            ssStatus.Text = "Document saved contact with a name of " & DocumentName
        Else
            ssStatus.Text = "Document saved to " & dlgSave.FileName
        End If

        Me.Cursor = Cursors.Default

        ChangeMade = False
        Return True

    End Function

    Private Sub AddDocumentToCompanyDocuments()
    End Sub

    ''' <summary>
    ''' Edit always saves through the dialog; on success it opens the saved external file with its
    ''' associated program. Edits made there never reach the company copy, hence the reminder.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If SaveDocument(False) Then
            Try
                If DocumentName <> "" Then
                    MessageBox.Show("Please remember to add the new edited document to the contact otherwise it will be out of date", "Reminder", MessageBoxButtons.OK)
                    Process.Start(DocumentFileName)
                End If

            Catch ex As Exception
                MessageBox.Show("Unable to open document for editing. Please check disk space and network settings", _
                                "Failure to edit document", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' With nothing selected, OK selects all the text and Cancel leaves. A trailing space is
    ''' dropped from the selection: a double-clicked "Dear " of length 5 becomes length 4. The
    ''' dialog's font and colour are both applied to the selection.
    ''' </summary>
    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        Dim intSelectionLength As Integer
        Dim intSelectionStart As Integer
        Dim msgresult As DialogResult

        If rtbReport.SelectedText = "" Then
            msgresult = MessageBox.Show("You have not selected any text to change the font of. To continue click 'OK' to select all the text or 'Cancel' exit", "No text selected", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            If msgresult = Windows.Forms.DialogResult.Cancel Then Exit Sub
            rtbReport.SelectAll()
        End If
        intSelectionStart = rtbReport.SelectionStart

        intSelectionLength = rtbReport.SelectionLength

        If rtbReport.SelectedText.EndsWith(" ") Then
            intSelectionLength = intSelectionLength - 1
            rtbReport.SelectionLength = intSelectionLength
        End If

        FontDialog1.Font = rtbReport.SelectionFont

        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        rtbReport.SelectionFont = FontDialog1.Font
        rtbReport.SelectionColor = FontDialog1.Color
    End Sub

    ''' <summary>
    ''' Any text change, including those from LoadFile and the keyword substitution, marks the text
    ''' unsaved and enables the action buttons; btnEdit is enabled only by picking a template.
    ''' </summary>
    Private Sub rtbReport_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbReport.TextChanged
        ChangeMade = True
        btnFont.Enabled = True
        btnPageSetup.Enabled = True
        btnPrintPreview.Enabled = True
        btnPrint.Enabled = True
        btnSaveFile.Enabled = True
        btnSaveFileContactOnly.Enabled = True
    End Sub

    Private Sub pbHelp06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHelp06.Click
        VIPCRM.DisplayHelp("28")
    End Sub

    ''' <summary>
    ''' This form is hidden while the modal editor is open and shown again afterwards. The template
    ''' buttons are not rebuilt, because Shown does not fire again, so templates added in the editor
    ''' appear the next time this form opens.
    ''' </summary>
    Private Sub btnTemplateMaint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemplateMaint.Click
        Dim templateeditor As frmTemplateEditor
        templateeditor = New frmTemplateEditor

        Me.Hide()
        templateeditor.ShowDialog()
        Me.Show()
    End Sub
End Class
