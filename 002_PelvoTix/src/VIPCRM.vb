Imports System.Data.OleDb

''' <summary>
''' The main screen. It starts the program, holds what every other form shares (the connection,
''' the tooltip, the error form, the licence and the logged-in user) and lists the companies with
''' their details, notes, events, purchases and documents.
''' </summary>
Public Class VIPCRM

    Public Enum DatabaseSelected
        dbok
        dbcancel
    End Enum

    Public Structure UserDetails
        Public username As String
        Public fullname As String
    End Structure

    Public Structure UserField
        Public no As Integer
        Public name As String
        Public type As String
    End Structure

    ' Every table of the database template, PROGRAMMER\PelvoTix.sql.
    Private ReadOnly m_Tables() As String = {"Users", "UserFields", "BusinessTypes", "ReferredBys", "NoteTypes", "Companies", _
                                             "CompanyNotes", "CompanyEvents", "Purchases", "CompanyHistory"}

    ' The help screen of the main screen.
    Private Const HELP_MAIN As String = "1"

#Region "Globals"

    ''' <summary>
    ''' The one shared connection. It is closed between uses: each caller opens and closes it.
    ''' </summary>
    Public cnn1 As New OleDbConnection
    Public g_ToolTip As New ToolTip
    Public g_frmError As New frmError
    Public activation As New LCactivation(19723, "SOFTWARE\ZenteLio\PelvoTix")

    Public Username As String = "NONE"
    Public UserFullName As String = ""
    Public AdminUser As Boolean = False

    ' The current company's CID, as text, and name.
    Public CompanyID As String = ""
    Public Company As String = ""
    ' The event that frmEventUpdate works on.
    Public EventID As String = ""

    ''' <summary>
    ''' The active users in username order. The last entry's username is Nothing.
    ''' </summary>
    Public g_Users() As UserDetails = {New UserDetails}
    ''' <summary>
    ''' The user fields in UFNo order. The last entry's no is 0.
    ''' </summary>
    Public g_UserFields() As UserField = {New UserField}

    ' The Companies columns that a template may use, and their display names, by index.
    Public m_CompanyFieldNames() As String = {}
    Public m_CompanyFieldFullNames() As String = {}

    Private m_frmHelp As New frmHelpPopup

#End Region

#Region "Start"

    Private Sub VIPCRM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetupForm(Me)
        ssStatus.Text = ""

        ' Closed once loaded: a close from within Load is lost under Mono.
        If Not StartUp() Then
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If

        g_frmError.User = Username
        g_frmError.dbName = My.Settings.DBLocation
        g_frmError.OrderNo = activation.OrderNo

        SetAccess()
        LoadUserFieldLabels()
        LoadCompanyCombos()
        LoadCompanies()
        ClearCompany()
        SetToolTips()
        ssStatus.Text = "Welcome " & UserFullName

    End Sub

    ''' <summary>
    ''' Runs the start in order: the banner, the wizard when needed, the licence check, the loading
    ''' of the shared lists, the first user, the login and the licensed number of users. False
    ''' closes the program.
    ''' </summary>
    Private Function StartUp() As Boolean

        If My.Settings.BannerImage = "" Then
            My.Settings.BannerImage = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, "system"), "banner.png")
        End If

        SetConnection()
        activation.GetActivationDetails()

        If activation.LicenseVersion = "INVALID" OrElse Not DatabaseValid() Then
            Dim wizard As New frmWizard
            wizard.ShowDialog()
            If Not wizard.ValidDatabase Then Return False
            SetConnection()
            If Not DatabaseValid() Then Return False
            activation.GetActivationDetails()
        End If

        ' The licence check stays in force: an expired or invalid licence must be activated.
        If Not activation.OK OrElse activation.ExpiryDays() < 1 Then
            MessageBox.Show("Your PelvoTix licence has expired. Please enter your order number to activate PelvoTix.", "Licence expired", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dim orderNo As String = InputBox("Please enter your order number", "Activate PelvoTix")
            If Not activation.ActivateProduct(orderNo, "", "", "", "") Then
                MessageBox.Show("PelvoTix could not be activated. Error code: " & activation.ErrorCode, "Activation failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If

        Dim frm As New frmMessage
        frm.Message = "Loading PelvoTix..."
        frm.Show()
        Application.DoEvents() ' paints the message before the loading starts
        LoadGlobals()
        frm.Close()

        ' With no active user, the first one is created, as an administrator.
        If g_Users(0).username Is Nothing Then
            Dim first As New frmUserAccessMaint
            first.Mode = "ADD"
            first.chkAdminUser.Checked = True
            first.ShowDialog()
            LoadUsers()
        End If

        Dim login As New frmLogin
        If login.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return False

        If g_Users.Length - 1 > activation.NumUsers Then
            Dim disable As New frmDisableUsers
            disable.CurrUsers = g_Users.Length - 1
            disable.ShowDialog()
            LoadUsers()
        End If

        Return True

    End Function

    ''' <summary>
    ''' Points cnn1 at the database file given, by default the one in use, My.Settings.DBLocation.
    ''' </summary>
    Friend Sub SetConnection(Optional ByVal dbLocation As String = Nothing)
        If dbLocation Is Nothing Then dbLocation = My.Settings.DBLocation
        cnn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbLocation & ";User Id=;Password=;"
    End Sub

    ''' <summary>
    ''' Loads the lists that the other forms share: users, user fields and the template fields.
    ''' </summary>
    Private Sub LoadGlobals()
        LoadUsers()
        LoadUserFields()
        LoadCompanyFieldNames()
    End Sub

    Private Sub SetAccess()
        ' Maintenance of the shared lists and templates is for administrators only.
        tsmiBusinessTypes.Enabled = AdminUser
        tsmiReferredBy.Enabled = AdminUser
        tsmiNoteTypes.Enabled = AdminUser
        tsmiUserFields.Enabled = AdminUser
        tsmiTemplates.Enabled = AdminUser
        btnNewBusinessType.Enabled = AdminUser
        btnNewReferredBy.Enabled = AdminUser
    End Sub

#End Region

#Region "Shared procedures"

    ''' <summary>
    ''' Gives the form's controls, and theirs, the colour settings. A label keeps a colour of its own.
    ''' </summary>
    Public Sub SetupForm(ByVal frm As Control)
        For Each ctl As Control In frm.Controls
            If TypeOf ctl Is Button Then
                ctl.BackColor = My.Settings.ColorButtonBackground
                ctl.ForeColor = My.Settings.ColorButtonText
            ElseIf TypeOf ctl Is Label AndAlso ctl.ForeColor = SystemColors.ControlText Then
                ctl.ForeColor = My.Settings.ColorText
            ElseIf TypeOf ctl Is StatusStrip Then
                ctl.BackColor = My.Settings.ColorStatusBarBackground
            End If
            SetupForm(ctl)
        Next
    End Sub

    ''' <summary>
    ''' Nothing gives "", and each ' becomes ’ so that a value put between quotes in SQL can't end
    ''' the literal. Applied twice it gives the same text.
    ''' </summary>
    Public Function DBValueCheck(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "’")
    End Function

    Public Function GetFullNameForUser(ByVal user As String) As String
        Dim i As Integer = 0
        Do Until g_Users(i).username Is Nothing
            If g_Users(i).username = user Then Return g_Users(i).fullname
            i += 1
        Loop
        Return user
    End Function

    ''' <summary>
    ''' Under Mono a dialog disables every form already open, the hidden help form among them: help
    ''' is enabled again, so that it can be read and closed while a dialog is open. Closed before the
    ''' login, the help form is disposed, and is made again.
    ''' </summary>
    Public Sub DisplayHelp(ByVal screenNo As String)
        If m_frmHelp.IsDisposed Then m_frmHelp = New frmHelpPopup
        m_frmHelp.Enabled = True
        m_frmHelp.HelpScreen(screenNo)
        m_frmHelp.Show()
        m_frmHelp.BringToFront()
    End Sub

    ''' <summary>
    ''' In rtb's RTF, each &lt;FIELD&gt; (a column name in upper case) becomes that column's value in
    ''' the reader's row, and &lt;ADDRESS&gt; the address lines, town, county and postcode that are
    ''' not empty, one to a line.
    ''' </summary>
    Public Sub SubstituteKeywords(ByVal reader As OleDbDataReader, ByVal rtb As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl)
        Dim rtf As String = rtb.Rtf
        Dim address As New List(Of String)

        For Each column As String In {"CAddressLine1", "CAddressLine2", "CAddressLine3", "CAddressLine4", "CTown", "CCounty", "CPostcode"}
            Dim line As String = Trim(DBValueCheck(reader(reader.GetOrdinal(column)).ToString))
            If line <> "" Then address.Add(RtfText(line))
        Next
        rtf = rtf.Replace("<ADDRESS>", String.Join("\par ", address))

        For i As Integer = 0 To reader.FieldCount - 1
            rtf = rtf.Replace("<" & reader.GetName(i).ToUpper & ">", RtfText(DBValueCheck(reader(i).ToString)))
        Next

        rtb.Rtf = rtf
    End Sub

    ' Text as it stands in RTF: \, { and } escaped, and characters past ASCII as \u codes.
    Private Function RtfText(ByVal text As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In text
            If c = "\"c OrElse c = "{"c OrElse c = "}"c Then
                sb.Append("\"c).Append(c)
            ElseIf AscW(c) > 127 Then
                sb.Append("\u").Append(CShort(AscW(c) - If(AscW(c) > 32767, 65536, 0))).Append("?"c)
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Adds a note to the current company: colour 0 green, 1 black, 2 red. The notes list reloads.
    ''' </summary>
    Public Sub AddNote(ByVal detail As String, ByVal colour As Integer, ByVal type As String, ByVal contact As String)
        Dim cmd As New OleDbCommand("INSERT INTO CompanyNotes (CNCID,CNDetail,CNType,CNColour,CNContact,CNUser,CNTakenDateTime) VALUES (?,?,?,?,?,?,?)", cnn1)
        cmd.Parameters.AddWithValue("@CNCID", CompanyID)
        cmd.Parameters.AddWithValue("@CNDetail", detail)
        cmd.Parameters.AddWithValue("@CNType", type)
        cmd.Parameters.AddWithValue("@CNColour", colour)
        cmd.Parameters.AddWithValue("@CNContact", contact)
        cmd.Parameters.AddWithValue("@CNUser", Username)
        cmd.Parameters.AddWithValue("@CNTakenDateTime", Now)
        ExecuteCommand(cmd, "Failure to add note to company: " & Company)
        LoadNotes()
    End Sub

    ''' <summary>
    ''' Lists the files in &lt;database folder&gt;\Documents\&lt;CompanyID&gt;.
    ''' </summary>
    Public Sub LoadDocuments()
        lvDocuments.Items.Clear()
        If CompanyID = "" Then Exit Sub
        Dim folder As String = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.CombinePath( _
                               My.Computer.FileSystem.GetParentPath(My.Settings.DBLocation), "Documents"), CompanyID)
        If Not My.Computer.FileSystem.DirectoryExists(folder) Then Exit Sub
        For Each file As String In My.Computer.FileSystem.GetFiles(folder)
            Dim lvitem As New ListViewItem(My.Computer.FileSystem.GetName(file))
            lvitem.Tag = file
            lvDocuments.Items.Add(lvitem)
        Next
    End Sub

    ''' <summary>
    ''' Asks for a database file. On OK, DBLocation is set and saved.
    ''' </summary>
    Public Function SelectDatabase() As DatabaseSelected
        Dim dlg As New OpenFileDialog
        dlg.Filter = "PelvoTix database (*.mdb)|*.mdb"
        dlg.Title = "Open PelvoTix database"
        If dlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return DatabaseSelected.dbcancel
        My.Settings.DBLocation = dlg.FileName
        My.Settings.Save()
        Return DatabaseSelected.dbok
    End Function

    ''' <summary>
    ''' True when every table of the template can be read through cnn1, which is left closed.
    ''' </summary>
    Public Function DatabaseValid() As Boolean
        Try
            cnn1.Open()
            For Each table As String In m_Tables
                Dim reader As OleDbDataReader = New OleDbCommand("SELECT * FROM " & table, cnn1).ExecuteReader
                reader.Read()
                reader.Close()
            Next
            Return True
        Catch ex As Exception
            Return False
        Finally
            cnn1.Close()
        End Try
    End Function

    ' The first value that a query gives, or "".
    Private Function QueryValue(ByVal cmd As OleDbCommand) As String
        Dim value As String = ""
        ReadRows(cmd, "Failure to read from the database", Sub(dr) value = dr(0).ToString)
        Return value
    End Function

    ' Runs a query on cnn1 and hands each row to readRow; a failure goes to the error form.
    Private Sub ReadRows(ByVal cmd As OleDbCommand, ByVal message As String, ByVal readRow As Action(Of OleDbDataReader))
        Try
            cnn1.Open()
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            Do While dr.Read
                readRow(dr)
            Loop
            dr.Close()
        Catch ex As Exception
            g_frmError.DBErrorMsg(message, cmd.CommandText, ex)
        Finally
            cnn1.Close()
        End Try
    End Sub

    ' Runs a command on cnn1; a failure goes to the error form and gives False.
    Private Function ExecuteCommand(ByVal cmd As OleDbCommand, ByVal message As String) As Boolean
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            g_frmError.DBErrorMsg(message, cmd.CommandText, ex)
            Return False
        Finally
            cnn1.Close()
        End Try
    End Function

#End Region

#Region "Shared lists"

    Private Sub LoadUsers()
        Dim users As New List(Of UserDetails)
        Dim cmd As New OleDbCommand("SELECT * FROM Users WHERE UDeleted = FALSE", cnn1)
        ReadRows(cmd, "Failure to load users",
            Sub(dr)
                Dim user As New UserDetails
                user.username = LCcrypt.Decrypt(dr(dr.GetOrdinal("UUsername")).ToString, activation.EncryptionKey)
                user.fullname = DBValueCheck(dr(dr.GetOrdinal("UFirstName")).ToString) & " " & DBValueCheck(dr(dr.GetOrdinal("ULastName")).ToString)
                users.Add(user)
            End Sub)

        ' Stored usernames are encrypted, so they are put in order once read.
        users.Sort(Function(a, b) String.Compare(a.username, b.username))
        users.Add(New UserDetails)
        g_Users = users.ToArray
    End Sub

    Private Sub LoadUserFields()
        Dim fields As New List(Of UserField)
        Dim cmd As New OleDbCommand("SELECT * FROM UserFields ORDER BY UFNo", cnn1)
        ReadRows(cmd, "Failure to load user fields",
            Sub(dr)
                Dim field As New UserField
                field.no = CInt(dr(dr.GetOrdinal("UFNo")))
                field.name = DBValueCheck(dr(dr.GetOrdinal("UFName")).ToString)
                field.type = dr(dr.GetOrdinal("UFType")).ToString
                fields.Add(field)
            End Sub)
        fields.Add(New UserField)
        g_UserFields = fields.ToArray
    End Sub

    ' The user field numbered no, or an empty one.
    Private Function GetUserField(ByVal no As Integer) As UserField
        For Each field As UserField In g_UserFields
            If field.no = no Then Return field
        Next
        Return New UserField
    End Function

    ''' <summary>
    ''' The template fields in the order that the template editor groups them: the company, the
    ''' primary contact, then when and by whom the company was created and updated.
    ''' </summary>
    Private Sub LoadCompanyFieldNames()
        m_CompanyFieldNames = {"CName", "CAddressLine1", "CAddressLine2", "CAddressLine3", "CAddressLine4", "CTown", "CCounty", "CPostcode", _
                               "CTel", "CEmail", "CBusinessType", "CReferredBy", "CLastContactDate", "CUser1", "CUser2", "CUser3", _
                               "CContact1Title", "CContact1FirstName", "CContact1LastName", _
                               "CCreateUsername", "CCreateTime", "CUpdateUsername", "CUpdateTime"}
        m_CompanyFieldFullNames = {"Company Name", "Company Address Line 1", "Company Address Line 2", "Company Address Line 3", "Company Address Line 4", _
                                   "Company Town", "Company County", "Company Postcode", "Company Telephone", "Company Email", _
                                   "Company Business Type", "Company Referred By", "Company Last Contact Date", _
                                   GetUserField(1).name, GetUserField(2).name, GetUserField(3).name, _
                                   "Primary Contact Title", "Primary Contact First Name", "Primary Contact Last Name", _
                                   "Created By", "Created Time", "Updated By", "Updated Time"}
    End Sub

    Private Sub LoadUserFieldLabels()
        lbCompanyUser1.Text = GetUserField(1).name
        lbCompanyUser2.Text = GetUserField(2).name
        lbCompanyUser3.Text = GetUserField(3).name
    End Sub

    Private Sub LoadCompanyCombos()
        BSLoadCombo(cbCompanyBusinessType, "BusinessTypes", "BTName", "", True)
        BSLoadCombo(cbCompanyReferredBy, "ReferredBys", "RBName", "", True)
    End Sub

#End Region

#Region "Companies"

    Private Sub LoadCompanies()
        Dim cmd As New OleDbCommand("SELECT * FROM Companies ORDER BY CName", cnn1)
        lvCompanies.Items.Clear()
        ReadRows(cmd, "Failure to load companies",
            Sub(dr)
                Dim lvitem As New ListViewItem(DBValueCheck(dr(dr.GetOrdinal("CName")).ToString))
                lvitem.SubItems.Add(Trim(DBValueCheck(dr(dr.GetOrdinal("CContact1FirstName")).ToString) & " " & DBValueCheck(dr(dr.GetOrdinal("CContact1LastName")).ToString)))
                lvitem.Tag = dr(dr.GetOrdinal("CID")).ToString
                lvCompanies.Items.Add(lvitem)
            End Sub)
        ssStatus.Text = lvCompanies.Items.Count.ToString & " companies listed"
    End Sub

    Private Sub lvCompanies_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvCompanies.SelectedIndexChanged
        ' Also raised when the selection is cleared, which keeps the current company.
        If lvCompanies.SelectedItems.Count = 0 Then Exit Sub
        If lvCompanies.SelectedItems(0).Tag = CompanyID Then Exit Sub
        LoadCompany(lvCompanies.SelectedItems(0).Tag)
    End Sub

    ''' <summary>
    ''' Selects the company in the list; LoadCompany follows from the selection.
    ''' </summary>
    Private Sub SelectCompany(ByVal cid As String)
        CompanyID = ""
        For Each lvitem As ListViewItem In lvCompanies.Items
            If lvitem.Tag = cid Then
                lvitem.Selected = True
                lvitem.EnsureVisible()
                Exit Sub
            End If
        Next
        ClearCompany()
    End Sub

    ''' <summary>
    ''' Makes the company current, shows its details and tabs and records that it was viewed.
    ''' </summary>
    Private Sub LoadCompany(ByVal cid As String)
        Dim cmd As New OleDbCommand("SELECT * FROM Companies WHERE CID = ?", cnn1)
        cmd.Parameters.AddWithValue("@CID", cid)
        ReadRows(cmd, "Failure to load company",
            Sub(dr)
                CompanyID = cid
                Company = DBValueCheck(dr(dr.GetOrdinal("CName")).ToString)
                For Each field As KeyValuePair(Of Control, String) In CompanyFields()
                    field.Key.Text = DBValueCheck(dr(dr.GetOrdinal(field.Value)).ToString)
                Next
                tbLastContactDate.Text = FormatDate(tbLastContactDate.Text)
            End Sub)

        If CompanyID <> cid Then
            ClearCompany()
            Exit Sub
        End If

        AddHistory("VIEWED")
        SetCompanyControls(True)
        LoadNotes()
        LoadEvents()
        LoadPurchases()
        LoadDocuments()
        ssStatus.Text = "Company: " & Company
    End Sub

    Private Sub ClearCompany()
        CompanyID = ""
        Company = ""
        For Each field As KeyValuePair(Of Control, String) In CompanyFields()
            field.Key.Text = ""
        Next
        lvNotes.Items.Clear()
        lvEvents.Items.Clear()
        lvPurchases.Items.Clear()
        lvDocuments.Items.Clear()
        SetCompanyControls(False)
    End Sub

    ' What needs a company is enabled only while one is selected.
    Private Sub SetCompanyControls(ByVal enabled As Boolean)
        For Each ctl As Control In New Control() {btnUpdateCompany, btnDeleteCompany, btnCompanyContacted, btnNoteAdd, btnEventNew, _
                                                  btnEventUpdate, btnEventCancel, btnEventComplete, btnPurchaseAdd, btnPrint}
            ctl.Enabled = enabled
        Next
    End Sub

    ''' <summary>
    ''' The company's boxes, each with its Companies column.
    ''' </summary>
    Private Function CompanyFields() As Dictionary(Of Control, String)
        Return New Dictionary(Of Control, String) From {
            {tbCompanyName, "CName"}, {tbCompanyAddressLine1, "CAddressLine1"}, {tbCompanyAddressLine2, "CAddressLine2"},
            {tbCompanyAddressLine3, "CAddressLine3"}, {tbCompanyAddressLine4, "CAddressLine4"}, {tbCompanyTown, "CTown"},
            {tbCompanyCounty, "CCounty"}, {tbCompanyPostcode, "CPostcode"}, {tbCompanyTel, "CTel"}, {tbCompanyEmail, "CEmail"},
            {cbCompanyBusinessType, "CBusinessType"}, {cbCompanyReferredBy, "CReferredBy"}, {tbLastContactDate, "CLastContactDate"},
            {tbCompanyUser1, "CUser1"}, {tbCompanyUser2, "CUser2"}, {tbCompanyUser3, "CUser3"},
            {tbContact1Title, "CContact1Title"}, {tbContact1FirstName, "CContact1FirstName"}, {tbContact1LastName, "CContact1LastName"}}
    End Function

    ''' <summary>
    ''' A command with the company's fields as parameters, in the order of columns, then who saves
    ''' it and when; Nothing, with the status strip saying so, when the company has no name.
    ''' </summary>
    Private Function CompanyCommand(ByVal userColumn As String, ByVal timeColumn As String, ByVal columns As List(Of String)) As OleDbCommand

        tbCompanyName.BackColor = Color.White
        If Trim(tbCompanyName.Text) = "" Then
            ssStatus.Text = "Please enter a company name"
            tbCompanyName.BackColor = My.Settings.ColorTextBoxError
            Return Nothing
        End If

        Dim cmd As New OleDbCommand
        cmd.Connection = cnn1
        For Each field As KeyValuePair(Of Control, String) In CompanyFields()
            If field.Value = "CLastContactDate" Then Continue For
            Dim value As String = Trim(field.Key.Text)
            If value = "" AndAlso (field.Value = "CBusinessType" OrElse field.Value = "CReferredBy") Then value = "NOT SPECIFIED"
            columns.Add(field.Value)
            cmd.Parameters.AddWithValue("@" & field.Value, value)
        Next
        columns.AddRange({userColumn, timeColumn})
        cmd.Parameters.AddWithValue("@" & userColumn, Username)
        cmd.Parameters.AddWithValue("@" & timeColumn, Now)
        Return cmd

    End Function

    ' The saved company becomes the current one, with its history row.
    Private Sub CompanySaved(ByVal cid As String, ByVal type As String)
        CompanyID = cid
        Company = Trim(tbCompanyName.Text)
        AddHistory(type)
        LoadCompanies()
        SelectCompany(cid)
        ssStatus.Text = "Company: " & Company & " " & type.ToLower
    End Sub

    Private Sub AddHistory(ByVal type As String)
        Dim cmd As New OleDbCommand("INSERT INTO CompanyHistory (CHCID,CHCName,CHFirstName,CHLastName,CHType,CHUsername,CHTime) VALUES (?,?,?,?,?,?,?)", cnn1)
        cmd.Parameters.AddWithValue("@CHCID", CompanyID)
        cmd.Parameters.AddWithValue("@CHCName", Company)
        cmd.Parameters.AddWithValue("@CHFirstName", tbContact1FirstName.Text)
        cmd.Parameters.AddWithValue("@CHLastName", tbContact1LastName.Text)
        cmd.Parameters.AddWithValue("@CHType", type)
        cmd.Parameters.AddWithValue("@CHUsername", Username)
        cmd.Parameters.AddWithValue("@CHTime", Now)
        ExecuteCommand(cmd, "Failure to add company history: " & Company)
    End Sub

    Private Sub btnAddCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCompany.Click
        Dim columns As New List(Of String)
        Dim cmd As OleDbCommand = CompanyCommand("CCreateUsername", "CCreateTime", columns)
        If cmd Is Nothing Then Exit Sub
        cmd.CommandText = "INSERT INTO Companies (" & String.Join(",", columns) & ") VALUES (" & String.Join(",", columns.ConvertAll(Function(c) "?")) & ")"
        If Not ExecuteCommand(cmd, "Failure to add company: " & tbCompanyName.Text) Then Exit Sub

        ' The new company is the one with the highest CID.
        CompanySaved(QueryValue(New OleDbCommand("SELECT MAX(CID) FROM Companies", cnn1)), "CREATED")
    End Sub

    Private Sub btnUpdateCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateCompany.Click
        Dim columns As New List(Of String)
        Dim cmd As OleDbCommand = CompanyCommand("CUpdateUsername", "CUpdateTime", columns)
        If cmd Is Nothing Then Exit Sub
        cmd.Parameters.AddWithValue("@CID", CompanyID)
        cmd.CommandText = "UPDATE Companies SET " & String.Join(",", columns.ConvertAll(Function(c) c & " = ?")) & " WHERE CID = ?"
        If Not ExecuteCommand(cmd, "Failure to update company: " & Company) Then Exit Sub
        CompanySaved(CompanyID, "UPDATED")
    End Sub

    Private Sub btnDeleteCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCompany.Click

        If MessageBox.Show("Are you sure you want to delete company '" & Company & "' with its notes, events and purchases?", "Confirm deletion", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        For Each strSQL As String In {"DELETE FROM CompanyNotes WHERE CNCID = ?", "DELETE FROM CompanyEvents WHERE CECID = ?", _
                                      "DELETE FROM Purchases WHERE PCID = ?", "DELETE FROM Companies WHERE CID = ?"}
            Dim cmd As New OleDbCommand(strSQL, cnn1)
            cmd.Parameters.AddWithValue("@CID", CompanyID)
            If Not ExecuteCommand(cmd, "Failure to delete company: " & Company) Then Exit Sub
        Next

        Dim deleted As String = Company
        AddHistory("DELETED")
        ClearCompany()
        LoadCompanies()
        ssStatus.Text = "Company: " & deleted & " deleted"

    End Sub

    Private Sub NameBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCompanyName.Validating, tbContact1FirstName.Validating, tbContact1LastName.Validating
        Dim tb As TextBox = TryCast(sender, TextBox)
        tb.Text = TitleCase(tb.Text)
    End Sub

    Private Sub tbCompanyTel_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCompanyTel.Validating
        tbCompanyTel.Text = FormatTel(tbCompanyTel.Text)
    End Sub

    ' A user field of type DATE or NUMBER is formatted as one; the box's name ends in its number.
    Private Sub UserField_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCompanyUser1.Validating, tbCompanyUser2.Validating, tbCompanyUser3.Validating
        Dim tb As TextBox = TryCast(sender, TextBox)
        Select Case GetUserField(CInt(Strings.Right(tb.Name, 1))).type
            Case "DATE"
                tb.Text = FormatDate(tb.Text)
            Case "NUMBER"
                tb.Text = FormatDouble(tb.Text)
        End Select
    End Sub

    Private Sub btnNewBusinessType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewBusinessType.Click
        ShowTypeMaint("BT")
    End Sub

    Private Sub btnNewReferredBy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewReferredBy.Click
        ShowTypeMaint("RB")
    End Sub

    ' After their lists reload, the combos keep a name that is still listed. One that was renamed or
    ' deleted gives way to what the current company now holds, or for a new one to NOT SPECIFIED.
    Private Sub ShowTypeMaint(ByVal dbType As String)
        Dim frm As New frmDBTypeMaint
        frm.DBType = dbType
        frm.ShowDialog()
        Dim shown As New Dictionary(Of ComboBox, String) From {{cbCompanyBusinessType, cbCompanyBusinessType.Text}, {cbCompanyReferredBy, cbCompanyReferredBy.Text}}
        LoadCompanyCombos()
        For Each cb As ComboBox In shown.Keys
            If cb.FindStringExact(shown(cb)) >= 0 Then
                cb.Text = shown(cb)
            ElseIf CompanyID = "" Then
                cb.Text = "NOT SPECIFIED"
            Else
                Dim cmd As New OleDbCommand("SELECT " & CompanyFields()(cb) & " FROM Companies WHERE CID = ?", cnn1)
                cmd.Parameters.AddWithValue("@CID", CompanyID)
                cb.Text = DBValueCheck(QueryValue(cmd))
            End If
        Next
    End Sub

    Private Sub btnCompanyContacted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompanyContacted.Click
        Dim frm As New frmContactMade
        frm.ShowDialog()
        If frm.DateLastContacted <> "" Then tbLastContactDate.Text = frm.DateLastContacted
    End Sub

#End Region

#Region "Notes"

    Private Sub LoadNotes()
        lvNotes.Items.Clear()
        Dim cmd As New OleDbCommand("SELECT * FROM CompanyNotes WHERE CNCID = ? ORDER BY CNID DESC", cnn1)
        cmd.Parameters.AddWithValue("@CNCID", CompanyID)
        ReadRows(cmd, "Failure to load notes",
            Sub(dr)
                Dim lvitem As New ListViewItem(FormatDateAndTime(dr(dr.GetOrdinal("CNTakenDateTime")).ToString))
                lvitem.SubItems.Add(GetFullNameForUser(dr(dr.GetOrdinal("CNUser")).ToString))
                lvitem.SubItems.Add(dr(dr.GetOrdinal("CNType")).ToString)
                lvitem.SubItems.Add(DBValueCheck(dr(dr.GetOrdinal("CNDetail")).ToString))
                Select Case dr(dr.GetOrdinal("CNColour")).ToString
                    Case "0"
                        lvitem.ForeColor = Color.Green
                    Case "2"
                        lvitem.ForeColor = Color.Red
                    Case Else
                        lvitem.ForeColor = Color.Black
                End Select
                lvitem.Tag = dr(dr.GetOrdinal("CNID")).ToString
                lvNotes.Items.Add(lvitem)
            End Sub)
    End Sub

    Private Sub btnNoteAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoteAdd.Click
        Dim frm As New frmNoteAdd
        frm.ShowDialog()
        If frm.NoteDetail <> "" Then AddNote(frm.NoteDetail, frm.NoteColour, frm.NoteType, "UNKNOWN")
    End Sub

    Private Sub lvNotes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvNotes.DoubleClick
        If lvNotes.SelectedItems.Count = 0 Then Exit Sub
        Dim frm As New frmNoteDisplay
        frm.NoteType = "COMPANY"
        frm.NoteID = lvNotes.SelectedItems(0).Tag
        frm.ShowDialog()
    End Sub

#End Region

#Region "Events"

    Private Sub LoadEvents()
        lvEvents.Items.Clear()
        Dim cmd As New OleDbCommand("SELECT * FROM CompanyEvents WHERE CECID = ? ORDER BY CEID", cnn1)
        cmd.Parameters.AddWithValue("@CECID", CompanyID)
        ReadRows(cmd, "Failure to load events",
            Sub(dr)
                Dim eventTime As String = dr(dr.GetOrdinal("CEEventDateTime")).ToString
                Dim lvitem As New ListViewItem(FormatDate(eventTime))
                lvitem.SubItems.Add(If(IsDate(eventTime), Format(CDate(eventTime), "HH:mm"), ""))
                lvitem.SubItems.Add(GetFullNameForUser(dr(dr.GetOrdinal("CEAllocatedTo")).ToString))
                lvitem.SubItems.Add(DBValueCheck(dr(dr.GetOrdinal("CEDetail")).ToString))
                lvitem.SubItems.Add(dr(dr.GetOrdinal("CEStatus")).ToString)
                lvitem.Tag = dr(dr.GetOrdinal("CEID")).ToString
                lvEvents.Items.Add(lvitem)
            End Sub)
    End Sub

    ''' <summary>
    ''' A new event is active, today at 09:00, entered by and allocated to the user, who then fills it in.
    ''' </summary>
    Private Sub btnEventNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEventNew.Click
        Dim cmd As New OleDbCommand("INSERT INTO CompanyEvents (CECID,CEEventDateTime,CEEventUsernameEntered,CEAllocatedTo,CEDetail,CEEventNote,CEContactMethod,CEStatus,CEUpdateUsername,CEUpdateTime) " & _
                                    "VALUES (?,?,?,?,'','','Phone','ACTIVE',?,?)", cnn1)
        cmd.Parameters.AddWithValue("@CECID", CompanyID)
        cmd.Parameters.AddWithValue("@CEEventDateTime", Today.AddHours(9))
        cmd.Parameters.AddWithValue("@CEEventUsernameEntered", Username)
        cmd.Parameters.AddWithValue("@CEAllocatedTo", Username)
        cmd.Parameters.AddWithValue("@CEUpdateUsername", Username)
        cmd.Parameters.AddWithValue("@CEUpdateTime", Now)
        If Not ExecuteCommand(cmd, "Failure to add event to company: " & Company) Then Exit Sub

        Dim query As New OleDbCommand("SELECT MAX(CEID) FROM CompanyEvents WHERE CECID = ?", cnn1)
        query.Parameters.AddWithValue("@CECID", CompanyID)
        EventID = QueryValue(query)

        ShowEvent("UPDATE")
    End Sub

    Private Sub btnEventUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEventUpdate.Click, lvEvents.DoubleClick
        ShowSelectedEvent("UPDATE")
    End Sub

    Private Sub btnEventCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEventCancel.Click
        ShowSelectedEvent("CANCELLED")
    End Sub

    Private Sub btnEventComplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEventComplete.Click
        ShowSelectedEvent("COMPLETED")
    End Sub

    Private Sub ShowSelectedEvent(ByVal mode As String)
        If lvEvents.SelectedItems.Count = 0 Then
            ssStatus.Text = "Please select an event"
            Exit Sub
        End If
        EventID = lvEvents.SelectedItems(0).Tag
        ShowEvent(mode)
    End Sub

    Private Sub ShowEvent(ByVal mode As String)
        Dim frm As New frmEventUpdate
        frm.Mode = mode
        frm.ShowDialog()
        LoadEvents()
    End Sub

#End Region

#Region "Purchases"

    Private Sub LoadPurchases()
        lvPurchases.Items.Clear()
        Dim cmd As New OleDbCommand("SELECT * FROM Purchases WHERE PCID = ? ORDER BY PID", cnn1)
        cmd.Parameters.AddWithValue("@PCID", CompanyID)
        ReadRows(cmd, "Failure to load purchases",
            Sub(dr)
                Dim lvitem As New ListViewItem(FormatDate(dr(dr.GetOrdinal("PDate")).ToString))
                lvitem.SubItems.Add(DBValueCheck(dr(dr.GetOrdinal("PCode")).ToString))
                lvitem.SubItems.Add(DBValueCheck(dr(dr.GetOrdinal("PDesc")).ToString))
                lvitem.SubItems.Add(FormatDouble(dr(dr.GetOrdinal("PCost")).ToString))
                lvitem.SubItems.Add(FormatDouble(dr(dr.GetOrdinal("PQty")).ToString))
                lvitem.SubItems.Add(FormatDouble(dr(dr.GetOrdinal("PTotal")).ToString))
                lvitem.Tag = dr(dr.GetOrdinal("PID")).ToString
                lvPurchases.Items.Add(lvitem)
            End Sub)
    End Sub

    Private Sub btnPurchaseAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchaseAdd.Click
        Dim frm As New frmPurchaseMaint
        frm.Mode = "ADD"
        frm.ShowDialog()
        LoadPurchases()
    End Sub

    Private Sub lvPurchases_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPurchases.DoubleClick
        If lvPurchases.SelectedItems.Count = 0 Then Exit Sub
        Dim frm As New frmPurchaseMaint
        frm.Mode = "UPDATE"
        frm.PurchaseID = lvPurchases.SelectedItems(0).Tag
        frm.ShowDialog()
        LoadPurchases()
    End Sub

#End Region

#Region "Documents"

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim frm As New frmPrintDetails
        frm.ShowDialog()
        LoadDocuments()
    End Sub

#End Region

#Region "Menus"

    Private Sub tsmiNewDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNewDatabase.Click
        Dim frm As New frmNewDB
        frm.ShowDialog()
        SetConnection()
        ReloadDatabase()
    End Sub

    ''' <summary>
    ''' As the wizard does: a database that isn't valid is refused and the one open stays.
    ''' </summary>
    Private Sub tsmiOpenDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOpenDatabase.Click
        Dim oldDB As String = My.Settings.DBLocation
        If SelectDatabase() <> DatabaseSelected.dbok Then Exit Sub
        SetConnection()
        If Not DatabaseValid() Then
            MessageBox.Show("Database is not a valid PelvoTix Database!", "Invalid Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            My.Settings.DBLocation = oldDB
            My.Settings.Save()
            SetConnection()
            Exit Sub
        End If
        ReloadDatabase()
    End Sub

    Private Sub tsmiSetupWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetupWizard.Click
        Dim frm As New frmWizard
        frm.ShowDialog()
        activation.GetActivationDetails()
        SetConnection()
        ReloadDatabase()
    End Sub

    Private Sub ReloadDatabase()
        g_frmError.dbName = My.Settings.DBLocation
        LoadGlobals()
        LoadUserFieldLabels()
        LoadCompanyCombos()
        ClearCompany()
        LoadCompanies()
    End Sub

    Private Sub tsmiExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExit.Click
        Me.Close()
    End Sub

    Private Sub tsmiBusinessTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiBusinessTypes.Click
        ShowTypeMaint("BT")
    End Sub

    Private Sub tsmiReferredBy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReferredBy.Click
        ShowTypeMaint("RB")
    End Sub

    Private Sub tsmiNoteTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteTypes.Click
        ShowTypeMaint("NT")
        LoadNotes()
    End Sub

    Private Sub tsmiUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiUsers.Click
        Dim frm As New frmUserAccess
        frm.ShowDialog()
        LoadUsers()
    End Sub

    Private Sub tsmiUserFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiUserFields.Click
        Dim frm As New frmUserFieldsMaint
        frm.ShowDialog()
        LoadUserFields()
        LoadCompanyFieldNames()
        LoadUserFieldLabels()
    End Sub

    Private Sub tsmiTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTemplates.Click
        Dim frm As New frmTemplateEditor
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' A double-click in the history leaves another CompanyID, and that company is selected.
    ''' </summary>
    Private Sub tsmiTransactionHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTransactionHistory.Click
        Dim cid As String = CompanyID
        Dim frm As New frmCompanyHistory
        frm.ShowDialog()
        If CompanyID <> cid Then SelectCompany(CompanyID)
    End Sub

    Private Sub tsmiSimplifiedCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSimplifiedCompany.Click
        Dim frm As New SimplifiedCompany
        frm.ShowDialog()
    End Sub

    Private Sub tsmiSimplifiedContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSimplifiedContact.Click
        Dim frm As New SimplifiedContact
        frm.ShowDialog()
    End Sub

    Private Sub tsmiComprehensiveContactBased_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiComprehensiveContactBased.Click
        Dim frm As New ComprehensiveContactBased
        frm.ShowDialog()
    End Sub

    Private Sub tsmiHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiHelp.Click, pbHelp01.Click
        DisplayHelp(HELP_MAIN)
    End Sub

    Private Sub tsmiAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAbout.Click
        Dim frm As New frmAbout
        frm.ShowDialog()
        frm.Dispose()
    End Sub

#End Region

#Region "ToolTips"

    Private Sub SetToolTips()
        g_ToolTip.RemoveAll()
        If My.Settings.ToolTips = False Then Exit Sub

        g_ToolTip.ToolTipTitle = "PelvoTix" & vbNewLine
        g_ToolTip.SetToolTip(lvCompanies, "Click a company to see its details, notes, events, purchases and documents")
        g_ToolTip.SetToolTip(btnAddCompany, "Creates a new company from the details entered")
        g_ToolTip.SetToolTip(btnUpdateCompany, "Saves the changes to the selected company")
        g_ToolTip.SetToolTip(btnDeleteCompany, "Deletes the selected company with its notes, events and purchases")
        g_ToolTip.SetToolTip(btnCompanyContacted, "Records that the company was contacted")
    End Sub

#End Region

End Class
