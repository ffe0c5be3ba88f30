''' <summary>
''' A WinForms editor for rich-text letter templates stored as .rtf files in a templates folder
''' beside the database. The user first picks one of three start options, each setting the edit
''' mode: a blank template, a new template based on an existing file, or editing an existing file in
''' place. Clicking a field link inserts an upper-cased placeholder such as &lt;ADDRESS&gt; at the
''' tracked caret position. Preview copies the template RTF aside, locks the box, and fills a copy
''' with the values from one Companies row at a time through VIPCRM.SubstituteKeywords. Save writes
''' back to the loaded file's path, while Save As writes a new named file.
''' </summary>
Public Class frmTemplateEditor

    ''' <summary>
    ''' Decides which save button a loaded template offers: updatenewfrom shows only Save As so the
    ''' source file is kept, and the other modes show Save.
    ''' </summary>
    Enum editmode
        createnew
        updatenewfrom
        edit
    End Enum

#Region "PROPERTIES"

    'cursor pos
    Private m_cursorpos As Integer
    ''' <summary>
    ''' Holds the template's RTF while the box shows a previewed record, so each record starts from
    ''' the unfilled template and Preview OFF can restore it.
    ''' </summary>
    Private m_saveRtb As New RichTextBox
    ''' <summary>
    ''' Holds -1, which matches no member, until one of the three start buttons assigns a mode.
    ''' </summary>
    Private mode As editmode = -1
    Private m_changemade As Boolean
    ''' <summary>
    ''' One-based position of the Companies row to preview, counted in CID order.
    ''' </summary>
    Private m_PreviewRec As Integer
    ''' <summary>
    ''' Full path of the loaded template file, which btnSave_Click overwrites.
    ''' </summary>
    Private m_templatename As String

    ''' <summary>
    ''' Character index of the caret in rtbReport, refreshed by SetCursorPos on click, key-up and
    ''' text change, and used as the insertion point for field links.
    ''' </summary>
    Public Property CursorPos() As Integer
        Get
            Return m_cursorpos
        End Get
        Set(ByVal value As Integer)
            m_cursorpos = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this also enables or disables both Save and Save As, so the buttons follow the
    ''' unsaved-change state wherever the flag is assigned.
    ''' </summary>
    Public Property ChangeMade() As Boolean
        Get
            Return m_changemade
        End Get
        Set(ByVal value As Boolean)
            m_changemade = value
            If value = True Then
                btnSave.Enabled = True
                btnSaveAs.Enabled = True
            Else
                btnSave.Enabled = False
                btnSaveAs.Enabled = False
            End If
        End Set
    End Property

    Public Property PreviewRec() As Integer
        Get
            Return m_PreviewRec
        End Get
        Set(ByVal value As Integer)
            m_PreviewRec = value
        End Set
    End Property


    Public Property TemplateName() As String
        Get
            Return m_templatename
        End Get
        Set(ByVal value As String)
            m_templatename = value
        End Set
    End Property



#End Region



    ''' <summary>
    ''' Hides every editing control and waits for the user to pick a start option in pQuestion,
    ''' whose buttons reveal the parts that mode needs.
    ''' </summary>
    Private Sub frmTemplateEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VIPCRM.SetupForm(Me)
        ChangeMade = False
        btnPreview.Text = "Preview"
        btnPreviewNext.Hide()
        btnPreviewPrevious.Hide()
        lbFLPHeader.Text = ""
        btnSaveAs.Hide()
        btnSave.Hide()
        btnFont.Hide()
        btnPreview.Hide()
        rtbReport.Hide()
        ssStatus.Text = "Please choose one of the four options"
        pQuestion.BackColor = My.Settings.ColorStatusBarBackground
        pbHelp33.Hide()
        SetToolTips()
        Me.Activate()
    End Sub

#Region "TEMPLATE FIELDS"

    ''' <summary>
    ''' Rebuilds the side panel from scratch as clickable field links, with the two special fields
    ''' first and then one link per company field. Group headers are added just before the first
    ''' field whose name contains each marker, so the layout depends on the order of
    ''' VIPCRM.m_CompanyFieldNames. That array is indexed in step with m_CompanyFieldFullNames and
    ''' must be at least as long.
    ''' </summary>
    Private Sub LoadFields()

        ' One flag per header, so each group heading is added once however many fields match it.
        Dim Allreadyaddedcontact1 As Boolean = False
        Dim Allreadyaddedcontact2 As Boolean = False
        Dim Allreadyaddedcontact3 As Boolean = False
        Dim Allreadyaddedcontact4 As Boolean = False
        Dim Allreadyaddedcontact5 As Boolean = False
        Dim AllreadyaddedALL As Boolean = False

        ' Parallel arrays: the display name at index i pairs with the tag at the same index.
        Dim SpecialFullNames() As String = {"Full Address", "User Full Name"}
        Dim SpecialfieldNames() As String = {"ADDRESS", "USERFULLNAME"}

        pbHelp33.Show()
        flp.Controls.Clear()
        lbFLPHeader.Text = "Template Fields"
        flp.Controls.Add(SetupLabel("Special"))
        For i As Integer = 0 To UBound(SpecialFullNames)
            Dim lbl As New LinkLabel
            lbl.Text = SpecialFullNames(i)
            lbl.Tag = SpecialfieldNames(i).ToUpper
            lbl.Size = New Size(160, lbl.Height)
            lbl.ForeColor = My.Settings.ColorText
            lbl.Font = New Font(lbl.Font, FontStyle.Bold)
            lbl.LinkColor = My.Settings.ColorText
            lbl.VisitedLinkColor = My.Settings.ColorText
            lbl.LinkBehavior = LinkBehavior.NeverUnderline
            AddHandler lbl.Click, AddressOf TemplateItemClicked
            flp.Controls.Add(lbl)
        Next



        flp.Controls.Add(SetupLabel("Company"))
        For i As Integer = 0 To UBound(VIPCRM.m_CompanyFieldFullNames)

            If VIPCRM.m_CompanyFieldNames(i).ToUpper.Contains("CONTACT1") Then
                If Allreadyaddedcontact1 = False Then
                    Allreadyaddedcontact1 = True
                    flp.Controls.Add(SetupLabel("Primary Contact"))
                End If
            End If

            If VIPCRM.m_CompanyFieldNames(i).ToUpper.Contains("CONTACT2") Then
                If Allreadyaddedcontact2 = False Then
                    Allreadyaddedcontact2 = True
                    flp.Controls.Add(SetupLabel("Secondary Contact"))
                End If
            End If

            If VIPCRM.m_CompanyFieldNames(i).ToUpper.Contains("CONTACT3") Then
                If Allreadyaddedcontact3 = False Then
                    Allreadyaddedcontact3 = True
                    flp.Controls.Add(SetupLabel("Third Contact"))
                End If
            End If

            If VIPCRM.m_CompanyFieldNames(i).ToUpper.Contains("CONTACT4") Then
                If Allreadyaddedcontact4 = False Then
                    Allreadyaddedcontact4 = True
                    flp.Controls.Add(SetupLabel("Fourth Contact"))
                End If
            End If

            If VIPCRM.m_CompanyFieldNames(i).ToUpper.Contains("CONTACT5") Then
                If Allreadyaddedcontact5 = False Then
                    Allreadyaddedcontact5 = True
                    flp.Controls.Add(SetupLabel("Fifth Contact"))
                End If
            End If

            ' CCREATE and CUPDATE fields share the single "Database" heading.
            If VIPCRM.m_CompanyFieldNames(i).ToUpper.Contains("CCREATE") Or VIPCRM.m_CompanyFieldNames(i).ToUpper.Contains("CUPDATE") Then
                If AllreadyaddedALL = False Then
                    AllreadyaddedALL = True
                    flp.Controls.Add(SetupLabel("Database"))
                End If
            End If

            ' The display text drops the group prefix because the heading already names it, so
            ' "Primary Contact Phone" shows as "Phone". Replace removes the words wherever they
            ' occur, not just at the start.
            Dim tmp As String = VIPCRM.m_CompanyFieldFullNames(i)
            tmp = tmp.Replace("Company ", "")
            tmp = tmp.Replace("Primary Contact ", "")
            tmp = tmp.Replace("Secondary Contact ", "")
            tmp = tmp.Replace("Third Contact ", "")
            tmp = tmp.Replace("Fourth Contact ", "")
            tmp = tmp.Replace("Fifth Contact ", "")

            Dim lbl As New LinkLabel
            lbl.Text = tmp
            ' The tag is the upper-cased field name, which TemplateItemClicked wraps in angle
            ' brackets as the placeholder.
            lbl.Tag = VIPCRM.m_CompanyFieldNames(i).ToUpper
            lbl.Size = New Size(160, lbl.Height)

            lbl.ForeColor = My.Settings.ColorText
            lbl.Font = New Font(lbl.Font, FontStyle.Bold)
            lbl.LinkBehavior = LinkBehavior.NeverUnderline
            lbl.LinkColor = My.Settings.ColorText
            lbl.VisitedLinkColor = My.Settings.ColorText

            AddHandler lbl.Click, AddressOf TemplateItemClicked

            flp.Controls.Add(lbl)
        Next

    End Sub

    ''' <summary>
    ''' Builds a plain Label for group headings. It gets no click handler, so it cannot insert
    ''' anything.
    ''' </summary>
    Private Function SetupLabel(ByVal text As String) As Label
        Dim lb As New Label
        lb.Text = text
        lb.ForeColor = My.Settings.ColorText
        lb.Font = New Font(lb.Font.FontFamily, 9, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        lb.Size = New Size(140, 40)
        lb.TextAlign = ContentAlignment.MiddleCenter
        Return lb
    End Function

    Private Sub TemplateItemClicked(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Only the field links from LoadFields are wired here, so the sender is one of them and
        ' its Tag holds the field name.
        Dim clickedlabel As LinkLabel = TryCast(sender, LinkLabel)
        Dim addtext As String
        Dim tmp As Object = CursorPos

        addtext = "<" & clickedlabel.Tag & ">"
        ' Setting SelectedText raises TextChanged, which overwrites CursorPos through
        ' SetCursorPos, so tmp keeps the position from before the insert. For example, CursorPos 5
        ' and tag ADDRESS insert "<ADDRESS>" (9 characters), leaving the caret at 14.
        rtbReport.SelectionStart = CursorPos
        rtbReport.SelectionLength = 0
        rtbReport.SelectedText = addtext
        CursorPos = tmp + addtext.Length
        ' Gives focus back to the box so the caret shows at the new position right after the
        ' inserted placeholder.
        rtbReport.Select()
        rtbReport.SelectionStart = CursorPos

    End Sub

#End Region

#Region "RTB REPORT"

    Private Sub rtbReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbReport.Click
        SetCursorPos()
    End Sub

    Private Sub rtbReport_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbReport.KeyUp
        SetCursorPos()
    End Sub

    ''' <summary>
    ''' Every text change records the caret. This includes programmatic loads, so callers that load
    ''' text reset ChangeMade afterwards.
    ''' </summary>
    Private Sub rtbReport_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbReport.TextChanged
        SetCursorPos()
        ' Any change to the text while it is editable, including a load, counts as a change
        ' here.
        If Not rtbReport.ReadOnly Then
            ChangeMade = True
        End If
    End Sub

    Private Sub SetCursorPos()
        CursorPos = rtbReport.SelectionStart
    End Sub

#End Region

    'cursor pos

#Region "FONT COLOUR"

    ''' <summary>
    ''' Applies the chosen font and colour to the selection. If nothing is selected, OK falls back
    ''' to the whole text and Cancel leaves everything unchanged.
    ''' </summary>
    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        If rtbReport.SelectedText = "" Then
            Dim res As DialogResult = MessageBox.Show("You have not selected any text to change the font of. To continue click 'OK' to select all the text or 'Cancel' exit", "No text selected", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            If res = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            Else
                rtbReport.SelectAll()
            End If
        End If
        Dim start As Integer = rtbReport.SelectionStart
        Dim len As Integer = rtbReport.SelectionLength

        ' Leaves one trailing space out of the styled range. For example, a six-character
        ' selection "Hello " shrinks to five and styles only "Hello". Only a single space is
        ' trimmed.
        If rtbReport.SelectedText.EndsWith(" ") Then
            len -= 1
            rtbReport.SelectionLength = len
        End If

        ' Seeds the dialog with the selection's current font so an unchanged OK keeps it.
        FontDialog1.Font = rtbReport.SelectionFont
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            rtbReport.SelectionFont = FontDialog1.Font
            rtbReport.SelectionColor = FontDialog1.Color
        End If
    End Sub

#End Region

    'font color

#Region "PREVIEW"

    ''' <summary>
    ''' Toggles preview, using the button caption as the state.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If btnPreview.Text = "Preview OFF" Then
            btnPreview.Text = "Preview"
            ' Rtf is assigned after ReadOnly is cleared, so TextChanged would mark the restored
            ' template as changed. Saving and restoring the flag keeps the earlier unsaved state
            ' and its button enabling.
            Dim wasChanged As Boolean = ChangeMade
            rtbReport.ReadOnly = False
            rtbReport.Select()
            rtbReport.SelectionStart = CursorPos
            btnPreviewNext.Hide()
            btnPreviewPrevious.Hide()
            rtbReport.Rtf = m_saveRtb.Rtf
            ChangeMade = wasChanged
            flp.Enabled = True
            rtbReport.BackColor = Color.White
            btnSaveAs.Enabled = True
            btnFont.Enabled = True
            ssStatus.Text = ""
        Else
            ' ReadOnly is set before the record is substituted, so filling in data never raises
            ' ChangeMade.
            btnPreview.Text = "Preview OFF"
            rtbReport.ReadOnly = True
            btnPreviewNext.Show()
            btnPreviewPrevious.Show()
            ' Save, Save As and Font are disabled while the box holds a filled-in record rather than the
            ' template.
            btnSave.Enabled = False
            btnSaveAs.Enabled = False
            btnFont.Enabled = False
            ' Snapshot taken before ShowDBRec replaces the box contents.
            m_saveRtb.Rtf = rtbReport.Rtf
            flp.Enabled = False
            rtbReport.BackColor = Color.LightYellow
            ssStatus.Text = "Click 'Preview OFF' to return to edit mode"
            ShowDBRec()
        End If
    End Sub

    ''' <summary>
    ''' Opens the shared connection, walks the Companies rows in CID order and counts them until the
    ''' count equals PreviewRec. That row is substituted into a fresh copy of the template. If
    ''' PreviewRec is past the last row, no row matches and the box keeps its current text. The
    ''' connection is closed in Finally even when reading fails.
    ''' </summary>
    Private Sub ShowDBRec()
        Dim strsql As String = "SELECT * FROM Companies ORDER BY CID"
        Dim cmd As New OleDb.OleDbCommand(strsql, VIPCRM.cnn1)
        VIPCRM.cnn1.Open()
        Dim reccount As Object = 0
        Try
            Dim READER As OleDb.OleDbDataReader = cmd.ExecuteReader
            Do While READER.Read
                reccount += 1
                If reccount = PreviewRec Then
                    rtbReport.Rtf = m_saveRtb.Rtf
                    VIPCRM.SubstituteKeywords(READER, rtbReport)
                    ' Reads one row further only to learn whether a next record exists. For
                    ' example, with three rows and PreviewRec 3 this Read returns False, so Next
                    ' is disabled.
                    If READER.Read = False Then
                        btnPreviewNext.Enabled = False
                    Else
                        btnPreviewNext.Enabled = True
                    End If
                    Exit Do
                End If

            Loop
            READER.Close()

        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to load contact to print", strsql, ex)
        Finally
            VIPCRM.cnn1.Close()
        End Try
        ' Previous is disabled on the first record, so PreviewRec cannot be stepped below 1 from
        ' the buttons.
        If PreviewRec = 1 Then
            btnPreviewPrevious.Enabled = False
        Else
            btnPreviewPrevious.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Both step buttons move the one-based index and re-query from the first row, so each step
    ''' rereads the table up to the target row.
    ''' </summary>
    Private Sub btnPreviewPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewPrevious.Click
        PreviewRec -= 1
        ShowDBRec()
    End Sub

    Private Sub btnPreviewNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewNext.Click
        PreviewRec += 1
        ShowDBRec()
    End Sub

#End Region

#Region "SAVE TEMPLATE"

    ''' <summary>
    ''' Asks for a name and writes the box's RTF into the templates folder under that name. An empty
    ''' answer, which includes pressing Cancel, stops before any file is written.
    ''' </summary>
    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAs.Click
        Dim newname As String = InputBox(vbCrLf & "Please enter a name for this new template", "New template")
        If newname = "" Then
            ssStatus.Text = "Template has not been saved"
            Exit Sub
        End If

        Dim Path As String = My.Computer.FileSystem.GetParentPath(My.Settings.DBLocation)
        ' Templates sit in the templates folder beside the database file.
        Dim FullFileName As String = My.Computer.FileSystem.CombinePath(Path & "\templates", newname & ".rtf")
        Try
            rtbReport.SaveFile(FullFileName, RichTextBoxStreamType.RichText)
            ssStatus.Text = "Template " & newname & " saved successfully"
        Catch ex As Exception
            ' A failure is both shown to the user and logged with the full path, and the status
            ' bar reports the short name.
            MessageBox.Show("Failure to save template, please make sure you specified a valid name and that you have the required file permissions to the PelvoTix folder", "Failure to save template " & newname, MessageBoxButtons.OK, MessageBoxIcon.Error)
            VIPCRM.g_frmError.ErrorMsg("Failure to save template " & FullFileName, ex)
            ssStatus.Text = "Failure to save template " & newname
        End Try

    End Sub

    ''' <summary>
    ''' Lists each template file as a button whose Tag holds the full path, for btnTemplateClick to
    ''' load.
    ''' </summary>
    Private Sub LoadExistingTemplates()
        flp.Controls.Clear()
        lbFLPHeader.Text = "Existing Templates"
        Dim DefaultFolder As String = My.Computer.FileSystem.GetParentPath(My.Settings.DBLocation) & "\templates\"
        ' Only .rtf files directly in the templates folder are listed, the folder that Save As
        ' writes to.
        For Each FullFileName As String In My.Computer.FileSystem.GetFiles(DefaultFolder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.rtf")
            If My.Computer.FileSystem.GetName(FullFileName).StartsWith("~") Then
                'This technique avoids temp files when the file is open in word
            Else
                Dim btn As New Button
                btn.Font = New Font(btn.Font, FontStyle.Bold)
                ' Button caption is the file name with ".rtf" removed.
                btn.Text = My.Computer.FileSystem.GetName(FullFileName).Replace(".rtf", "")
                btn.BackColor = My.Settings.ColorButtonBackground
                btn.ForeColor = My.Settings.ColorButtonText
                btn.Tag = FullFileName
                btn.Size = New Size(160, 50)
                flp.Controls.Add(btn)
                AddHandler btn.Click, AddressOf btnTemplateClick
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads the chosen file into the box, then switches the panel to field links and shows the
    ''' save button the current mode allows. A load failure reports and logs the error and exits,
    ''' leaving the panel and buttons as they were.
    ''' </summary>
    Private Sub btnTemplateClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim clickedBtn As Button = TryCast(sender, Button)
        Try

            rtbReport.LoadFile(clickedBtn.Tag, RichTextBoxStreamType.RichText)

        Catch ex As Exception
            MessageBox.Show("Unable to open template as the file is already open or is not a valid 'Rich Text File' (*.rtf). Please close the file and try again", "Failure to open template", MessageBoxButtons.OK, MessageBoxIcon.Error)
            VIPCRM.g_frmError.ErrorMsg("Unable to open template to edit " & clickedBtn.Tag, ex)
            Exit Sub
        End Try

        LoadFields()

        ssStatus.Text = "You can now edit the text in the box, change fonts, change colours and add database fields"
        ' The full path is kept so btnSave_Click writes back to the same file.
        TemplateName = clickedBtn.Tag

        If mode = editmode.updatenewfrom Then
            ' Save buttons are shown disabled and only enable once ChangeMade becomes True.
            btnSaveAs.Enabled = False
            btnSaveAs.Show()
            btnFont.Show()
            btnPreview.Show()
        Else
            btnSave.Enabled = False
            btnSave.Show()
            btnFont.Show()
            btnPreview.Show()
        End If

        rtbReport.Select()
        rtbReport.SelectionStart = CursorPos
        ' Cleared last because LoadFile raised TextChanged, which set the flag while the box was
        ' editable.
        ChangeMade = False

        rtbReport.Show()
    End Sub

#End Region

#Region "NEW / EXISTING"

    ''' <summary>
    ''' Overwrites the file at TemplateName, the path the template was loaded from. Errors are
    ''' reported the same way as in Save As.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim shortname As String = System.IO.Path.GetFileNameWithoutExtension(TemplateName)
        Try
            rtbReport.SaveFile(TemplateName, RichTextBoxStreamType.RichText)
            ssStatus.Text = "Template " & shortname & " saved successfully"
        Catch ex As Exception
            MessageBox.Show("Failure to save template, please make sure you specified a valid name and that you have the required file permissions to the PelvoTix folder", "Failure to save template " & shortname, MessageBoxButtons.OK, MessageBoxIcon.Error)
            VIPCRM.g_frmError.ErrorMsg("Failure to save template " & TemplateName, ex)
            ssStatus.Text = "Failure to save template " & shortname
        End Try

    End Sub

    ''' <summary>
    ''' Starts an empty template: field links are shown at once, and only Save As is offered because
    ''' there is no file to overwrite.
    ''' </summary>
    Private Sub btnNewBlank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewBlank.Click
        mode = editmode.createnew
        pQuestion.Hide()
        LoadFields()
        rtbReport.Rtf = ""
        btnSaveAs.Enabled = False
        btnSaveAs.Show()
        btnFont.Show()
        btnPreview.Show()
        rtbReport.Show()
        ' Each start option resets preview to the first company row.
        PreviewRec = 1
        ssStatus.Text = "Enter text into the edit window or click one of the template fields for database information to be added"
    End Sub

    ''' <summary>
    ''' Edit and new-from-existing both list the template files. They differ only in mode, which
    ''' btnTemplateClick reads to choose Save or Save As.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        mode = editmode.edit
        pQuestion.Hide()
        LoadExistingTemplates()
        rtbReport.Rtf = ""
        PreviewRec = 1
        ssStatus.Text = "Please select a template to edit"
    End Sub

    Private Sub btnNewExisting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewExisting.Click
        mode = editmode.updatenewfrom
        pQuestion.Hide()
        LoadExistingTemplates()
        rtbReport.Rtf = ""
        PreviewRec = 1
        ssStatus.Text = "Please select a template to create a new template from"
    End Sub

#End Region

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#Region "HELP AND TOOLTIPS"

    Private Sub pbHelp33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHelp33.Click
        VIPCRM.DisplayHelp("33")
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        VIPCRM.DisplayHelp("34")
    End Sub

    ''' <summary>
    ''' Clears the shared tooltip object first, so tips set by other forms are removed, and adds
    ''' this form's tips only when the ToolTips setting is on.
    ''' </summary>
    Private Sub SetToolTips()
        VIPCRM.g_ToolTip.RemoveAll()
        If My.Settings.ToolTips Then
            VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix: Template Editor" & vbCrLf
            VIPCRM.g_ToolTip.SetToolTip(btnNewBlank, "Creates a brand new template from scratch")
            VIPCRM.g_ToolTip.SetToolTip(btnNewExisting, "Creates a new template using an existing template" & vbCrLf & " as a starting point")
            VIPCRM.g_ToolTip.SetToolTip(btnEdit, "Edits an existing template. The template will be over written" & vbCrLf & "if you decide to save it")
            VIPCRM.g_ToolTip.SetToolTip(btnExit, "Exits from the Template Editor.")

            VIPCRM.g_ToolTip.SetToolTip(btnSave, "Saves the current design over the top of the existing one")
            VIPCRM.g_ToolTip.SetToolTip(btnSaveAs, "Saves the current design to a new name")

            VIPCRM.g_ToolTip.SetToolTip(btnPreview, "Allows you to view the template with contact details")
            VIPCRM.g_ToolTip.SetToolTip(btnPreviewNext, "Allows you to preview the next contact in your database")
            VIPCRM.g_ToolTip.SetToolTip(btnPreviewPrevious, "Allows you to preview the previous contact in your database")

            VIPCRM.g_ToolTip.SetToolTip(btnPreview, "Allows you to view the template with contact details")

            VIPCRM.g_ToolTip.SetToolTip(btnFont, "You can change the font type, style, height and colour by " & vbCrLf & "selecting the text from the template designer and clicking" & vbCrLf & "this 'Font' button")

        End If
    End Sub

#End Region

End Class
