<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VIPCRM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.msMain = New System.Windows.Forms.MenuStrip
        Me.tsmiFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNewDatabase = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiOpenDatabase = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSetupWizard = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiExit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMaintenance = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiBusinessTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReferredBy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNoteTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUserFields = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTemplates = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUsers = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiView = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTransactionHistory = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLayouts = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSimplifiedCompany = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSimplifiedContact = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiComprehensiveContactBased = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.lbCompanies = New System.Windows.Forms.Label
        Me.pbHelp01 = New System.Windows.Forms.PictureBox
        Me.chCompany = New System.Windows.Forms.ColumnHeader
        Me.chPrimaryContact = New System.Windows.Forms.ColumnHeader
        Me.lvCompanies = New System.Windows.Forms.ListView
        Me.tcContacts = New System.Windows.Forms.TabControl
        Me.tpCompany = New System.Windows.Forms.TabPage
        Me.tpNotes = New System.Windows.Forms.TabPage
        Me.tpEvents = New System.Windows.Forms.TabPage
        Me.tpPurchases = New System.Windows.Forms.TabPage
        Me.tpDocuments = New System.Windows.Forms.TabPage
        Me.lbCompanyName = New System.Windows.Forms.Label
        Me.tbCompanyName = New System.Windows.Forms.TextBox
        Me.lbAddress = New System.Windows.Forms.Label
        Me.tbCompanyAddressLine1 = New System.Windows.Forms.TextBox
        Me.tbCompanyAddressLine2 = New System.Windows.Forms.TextBox
        Me.tbCompanyAddressLine3 = New System.Windows.Forms.TextBox
        Me.tbCompanyAddressLine4 = New System.Windows.Forms.TextBox
        Me.lbTown = New System.Windows.Forms.Label
        Me.tbCompanyTown = New System.Windows.Forms.TextBox
        Me.lbCounty = New System.Windows.Forms.Label
        Me.tbCompanyCounty = New System.Windows.Forms.TextBox
        Me.lbPostcode = New System.Windows.Forms.Label
        Me.tbCompanyPostcode = New System.Windows.Forms.TextBox
        Me.lbTel = New System.Windows.Forms.Label
        Me.tbCompanyTel = New System.Windows.Forms.TextBox
        Me.lbEmail = New System.Windows.Forms.Label
        Me.tbCompanyEmail = New System.Windows.Forms.TextBox
        Me.lbBusinessType = New System.Windows.Forms.Label
        Me.cbCompanyBusinessType = New System.Windows.Forms.ComboBox
        Me.btnNewBusinessType = New System.Windows.Forms.Button
        Me.lbReferredBy = New System.Windows.Forms.Label
        Me.cbCompanyReferredBy = New System.Windows.Forms.ComboBox
        Me.btnNewReferredBy = New System.Windows.Forms.Button
        Me.lbLastContactDate = New System.Windows.Forms.Label
        Me.tbLastContactDate = New System.Windows.Forms.TextBox
        Me.btnCompanyContacted = New System.Windows.Forms.Button
        Me.lbCompanyUser1 = New System.Windows.Forms.Label
        Me.tbCompanyUser1 = New System.Windows.Forms.TextBox
        Me.lbCompanyUser2 = New System.Windows.Forms.Label
        Me.tbCompanyUser2 = New System.Windows.Forms.TextBox
        Me.lbCompanyUser3 = New System.Windows.Forms.Label
        Me.tbCompanyUser3 = New System.Windows.Forms.TextBox
        Me.lbContact1Details = New System.Windows.Forms.Label
        Me.lbContact1Title = New System.Windows.Forms.Label
        Me.tbContact1Title = New System.Windows.Forms.TextBox
        Me.lbContact1FirstName = New System.Windows.Forms.Label
        Me.tbContact1FirstName = New System.Windows.Forms.TextBox
        Me.lbContact1LastName = New System.Windows.Forms.Label
        Me.tbContact1LastName = New System.Windows.Forms.TextBox
        Me.btnAddCompany = New System.Windows.Forms.Button
        Me.btnUpdateCompany = New System.Windows.Forms.Button
        Me.btnDeleteCompany = New System.Windows.Forms.Button
        Me.chNoteDate = New System.Windows.Forms.ColumnHeader
        Me.chNoteUser = New System.Windows.Forms.ColumnHeader
        Me.chNoteType = New System.Windows.Forms.ColumnHeader
        Me.chNoteDetail = New System.Windows.Forms.ColumnHeader
        Me.lvNotes = New System.Windows.Forms.ListView
        Me.btnNoteAdd = New System.Windows.Forms.Button
        Me.chEventDate = New System.Windows.Forms.ColumnHeader
        Me.chEventTime = New System.Windows.Forms.ColumnHeader
        Me.chEventAllocatedTo = New System.Windows.Forms.ColumnHeader
        Me.chEventDetail = New System.Windows.Forms.ColumnHeader
        Me.chEventStatus = New System.Windows.Forms.ColumnHeader
        Me.lvEvents = New System.Windows.Forms.ListView
        Me.btnEventNew = New System.Windows.Forms.Button
        Me.btnEventUpdate = New System.Windows.Forms.Button
        Me.btnEventCancel = New System.Windows.Forms.Button
        Me.btnEventComplete = New System.Windows.Forms.Button
        Me.chPurchaseDate = New System.Windows.Forms.ColumnHeader
        Me.chPurchaseCode = New System.Windows.Forms.ColumnHeader
        Me.chPurchaseDesc = New System.Windows.Forms.ColumnHeader
        Me.chPurchaseCost = New System.Windows.Forms.ColumnHeader
        Me.chPurchaseQty = New System.Windows.Forms.ColumnHeader
        Me.chPurchaseTotal = New System.Windows.Forms.ColumnHeader
        Me.lvPurchases = New System.Windows.Forms.ListView
        Me.btnPurchaseAdd = New System.Windows.Forms.Button
        Me.chDocument = New System.Windows.Forms.ColumnHeader
        Me.lvDocuments = New System.Windows.Forms.ListView
        Me.btnPrint = New System.Windows.Forms.Button
        Me.ssStatusStrip = New System.Windows.Forms.StatusStrip
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel
        CType(Me.pbHelp01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msMain.SuspendLayout()
        Me.tcContacts.SuspendLayout()
        Me.tpCompany.SuspendLayout()
        Me.tpNotes.SuspendLayout()
        Me.tpEvents.SuspendLayout()
        Me.tpPurchases.SuspendLayout()
        Me.tpDocuments.SuspendLayout()
        Me.ssStatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'msMain
        '
        Me.msMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFile, Me.tsmiMaintenance, Me.tsmiView, Me.tsmiLayouts, Me.tsmiHelpMenu})
        Me.msMain.Location = New System.Drawing.Point(0, 0)
        Me.msMain.Name = "msMain"
        Me.msMain.Size = New System.Drawing.Size(996, 24)
        Me.msMain.TabIndex = 1
        '
        'tsmiFile
        '
        Me.tsmiFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNewDatabase, Me.tsmiOpenDatabase, Me.tsmiSetupWizard, Me.tsmiExit})
        Me.tsmiFile.Name = "tsmiFile"
        Me.tsmiFile.Size = New System.Drawing.Size(60, 20)
        Me.tsmiFile.Text = "&File"
        '
        'tsmiNewDatabase
        '
        Me.tsmiNewDatabase.Name = "tsmiNewDatabase"
        Me.tsmiNewDatabase.Size = New System.Drawing.Size(230, 22)
        Me.tsmiNewDatabase.Text = "&New Database..."
        '
        'tsmiOpenDatabase
        '
        Me.tsmiOpenDatabase.Name = "tsmiOpenDatabase"
        Me.tsmiOpenDatabase.Size = New System.Drawing.Size(230, 22)
        Me.tsmiOpenDatabase.Text = "&Open Database..."
        '
        'tsmiSetupWizard
        '
        Me.tsmiSetupWizard.Name = "tsmiSetupWizard"
        Me.tsmiSetupWizard.Size = New System.Drawing.Size(230, 22)
        Me.tsmiSetupWizard.Text = "Setup &Wizard..."
        '
        'tsmiExit
        '
        Me.tsmiExit.Name = "tsmiExit"
        Me.tsmiExit.Size = New System.Drawing.Size(230, 22)
        Me.tsmiExit.Text = "E&xit"
        '
        'tsmiMaintenance
        '
        Me.tsmiMaintenance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBusinessTypes, Me.tsmiReferredBy, Me.tsmiNoteTypes, Me.tsmiUserFields, Me.tsmiTemplates, Me.tsmiUsers})
        Me.tsmiMaintenance.Name = "tsmiMaintenance"
        Me.tsmiMaintenance.Size = New System.Drawing.Size(60, 20)
        Me.tsmiMaintenance.Text = "&Maintenance"
        '
        'tsmiBusinessTypes
        '
        Me.tsmiBusinessTypes.Name = "tsmiBusinessTypes"
        Me.tsmiBusinessTypes.Size = New System.Drawing.Size(230, 22)
        Me.tsmiBusinessTypes.Text = "&Business Types"
        '
        'tsmiReferredBy
        '
        Me.tsmiReferredBy.Name = "tsmiReferredBy"
        Me.tsmiReferredBy.Size = New System.Drawing.Size(230, 22)
        Me.tsmiReferredBy.Text = "&Referred By"
        '
        'tsmiNoteTypes
        '
        Me.tsmiNoteTypes.Name = "tsmiNoteTypes"
        Me.tsmiNoteTypes.Size = New System.Drawing.Size(230, 22)
        Me.tsmiNoteTypes.Text = "&Note Types"
        '
        'tsmiUserFields
        '
        Me.tsmiUserFields.Name = "tsmiUserFields"
        Me.tsmiUserFields.Size = New System.Drawing.Size(230, 22)
        Me.tsmiUserFields.Text = "User &Fields"
        '
        'tsmiTemplates
        '
        Me.tsmiTemplates.Name = "tsmiTemplates"
        Me.tsmiTemplates.Size = New System.Drawing.Size(230, 22)
        Me.tsmiTemplates.Text = "&Templates"
        '
        'tsmiUsers
        '
        Me.tsmiUsers.Name = "tsmiUsers"
        Me.tsmiUsers.Size = New System.Drawing.Size(230, 22)
        Me.tsmiUsers.Text = "&Users"
        '
        'tsmiView
        '
        Me.tsmiView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiTransactionHistory})
        Me.tsmiView.Name = "tsmiView"
        Me.tsmiView.Size = New System.Drawing.Size(60, 20)
        Me.tsmiView.Text = "&View"
        '
        'tsmiTransactionHistory
        '
        Me.tsmiTransactionHistory.Name = "tsmiTransactionHistory"
        Me.tsmiTransactionHistory.Size = New System.Drawing.Size(230, 22)
        Me.tsmiTransactionHistory.Text = "&Transaction History"
        '
        'tsmiLayouts
        '
        Me.tsmiLayouts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSimplifiedCompany, Me.tsmiSimplifiedContact, Me.tsmiComprehensiveContactBased})
        Me.tsmiLayouts.Name = "tsmiLayouts"
        Me.tsmiLayouts.Size = New System.Drawing.Size(60, 20)
        Me.tsmiLayouts.Text = "&Layouts"
        '
        'tsmiSimplifiedCompany
        '
        Me.tsmiSimplifiedCompany.Name = "tsmiSimplifiedCompany"
        Me.tsmiSimplifiedCompany.Size = New System.Drawing.Size(230, 22)
        Me.tsmiSimplifiedCompany.Text = "Simplified &Company"
        '
        'tsmiSimplifiedContact
        '
        Me.tsmiSimplifiedContact.Name = "tsmiSimplifiedContact"
        Me.tsmiSimplifiedContact.Size = New System.Drawing.Size(230, 22)
        Me.tsmiSimplifiedContact.Text = "Simplified Con&tact"
        '
        'tsmiComprehensiveContactBased
        '
        Me.tsmiComprehensiveContactBased.Name = "tsmiComprehensiveContactBased"
        Me.tsmiComprehensiveContactBased.Size = New System.Drawing.Size(230, 22)
        Me.tsmiComprehensiveContactBased.Text = "Comprehensive Contact &Based"
        '
        'tsmiHelpMenu
        '
        Me.tsmiHelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHelp, Me.tsmiAbout})
        Me.tsmiHelpMenu.Name = "tsmiHelpMenu"
        Me.tsmiHelpMenu.Size = New System.Drawing.Size(60, 20)
        Me.tsmiHelpMenu.Text = "&Help"
        '
        'tsmiHelp
        '
        Me.tsmiHelp.Name = "tsmiHelp"
        Me.tsmiHelp.Size = New System.Drawing.Size(230, 22)
        Me.tsmiHelp.Text = "&Help"
        '
        'tsmiAbout
        '
        Me.tsmiAbout.Name = "tsmiAbout"
        Me.tsmiAbout.Size = New System.Drawing.Size(230, 22)
        Me.tsmiAbout.Text = "&About"
        '
        'lbCompanies
        '
        Me.lbCompanies.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCompanies.Location = New System.Drawing.Point(12, 33)
        Me.lbCompanies.Name = "lbCompanies"
        Me.lbCompanies.Size = New System.Drawing.Size(200, 13)
        Me.lbCompanies.TabIndex = 2
        Me.lbCompanies.Text = "Companies"
        '
        'pbHelp01
        '
        Me.pbHelp01.Image = My.Resources.Resources.help_16x16
        Me.pbHelp01.Location = New System.Drawing.Point(296, 32)
        Me.pbHelp01.Name = "pbHelp01"
        Me.pbHelp01.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp01.TabIndex = 3
        Me.pbHelp01.TabStop = False
        '
        'chCompany
        '
        Me.chCompany.Text = "Company"
        Me.chCompany.Width = 170
        '
        'chPrimaryContact
        '
        Me.chPrimaryContact.Text = "Primary Contact"
        Me.chPrimaryContact.Width = 120
        '
        'lvCompanies
        '
        Me.lvCompanies.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCompany, Me.chPrimaryContact})
        Me.lvCompanies.FullRowSelect = True
        Me.lvCompanies.HideSelection = False
        Me.lvCompanies.Location = New System.Drawing.Point(12, 52)
        Me.lvCompanies.MultiSelect = False
        Me.lvCompanies.Name = "lvCompanies"
        Me.lvCompanies.Size = New System.Drawing.Size(300, 566)
        Me.lvCompanies.TabIndex = 4
        Me.lvCompanies.UseCompatibleStateImageBehavior = False
        Me.lvCompanies.View = System.Windows.Forms.View.Details
        '
        'tcContacts
        '
        Me.tcContacts.Controls.Add(Me.tpCompany)
        Me.tcContacts.Controls.Add(Me.tpNotes)
        Me.tcContacts.Controls.Add(Me.tpEvents)
        Me.tcContacts.Controls.Add(Me.tpPurchases)
        Me.tcContacts.Controls.Add(Me.tpDocuments)
        Me.tcContacts.Location = New System.Drawing.Point(324, 30)
        Me.tcContacts.Name = "tcContacts"
        Me.tcContacts.SelectedIndex = 0
        Me.tcContacts.Size = New System.Drawing.Size(660, 588)
        Me.tcContacts.TabIndex = 5
        '
        'tpCompany
        '
        Me.tpCompany.Controls.Add(Me.lbCompanyName)
        Me.tpCompany.Controls.Add(Me.tbCompanyName)
        Me.tpCompany.Controls.Add(Me.lbAddress)
        Me.tpCompany.Controls.Add(Me.tbCompanyAddressLine1)
        Me.tpCompany.Controls.Add(Me.tbCompanyAddressLine2)
        Me.tpCompany.Controls.Add(Me.tbCompanyAddressLine3)
        Me.tpCompany.Controls.Add(Me.tbCompanyAddressLine4)
        Me.tpCompany.Controls.Add(Me.lbTown)
        Me.tpCompany.Controls.Add(Me.tbCompanyTown)
        Me.tpCompany.Controls.Add(Me.lbCounty)
        Me.tpCompany.Controls.Add(Me.tbCompanyCounty)
        Me.tpCompany.Controls.Add(Me.lbPostcode)
        Me.tpCompany.Controls.Add(Me.tbCompanyPostcode)
        Me.tpCompany.Controls.Add(Me.lbTel)
        Me.tpCompany.Controls.Add(Me.tbCompanyTel)
        Me.tpCompany.Controls.Add(Me.lbEmail)
        Me.tpCompany.Controls.Add(Me.tbCompanyEmail)
        Me.tpCompany.Controls.Add(Me.lbBusinessType)
        Me.tpCompany.Controls.Add(Me.cbCompanyBusinessType)
        Me.tpCompany.Controls.Add(Me.btnNewBusinessType)
        Me.tpCompany.Controls.Add(Me.lbReferredBy)
        Me.tpCompany.Controls.Add(Me.cbCompanyReferredBy)
        Me.tpCompany.Controls.Add(Me.btnNewReferredBy)
        Me.tpCompany.Controls.Add(Me.lbLastContactDate)
        Me.tpCompany.Controls.Add(Me.tbLastContactDate)
        Me.tpCompany.Controls.Add(Me.btnCompanyContacted)
        Me.tpCompany.Controls.Add(Me.lbCompanyUser1)
        Me.tpCompany.Controls.Add(Me.tbCompanyUser1)
        Me.tpCompany.Controls.Add(Me.lbCompanyUser2)
        Me.tpCompany.Controls.Add(Me.tbCompanyUser2)
        Me.tpCompany.Controls.Add(Me.lbCompanyUser3)
        Me.tpCompany.Controls.Add(Me.tbCompanyUser3)
        Me.tpCompany.Controls.Add(Me.lbContact1Details)
        Me.tpCompany.Controls.Add(Me.lbContact1Title)
        Me.tpCompany.Controls.Add(Me.tbContact1Title)
        Me.tpCompany.Controls.Add(Me.lbContact1FirstName)
        Me.tpCompany.Controls.Add(Me.tbContact1FirstName)
        Me.tpCompany.Controls.Add(Me.lbContact1LastName)
        Me.tpCompany.Controls.Add(Me.tbContact1LastName)
        Me.tpCompany.Controls.Add(Me.btnAddCompany)
        Me.tpCompany.Controls.Add(Me.btnUpdateCompany)
        Me.tpCompany.Controls.Add(Me.btnDeleteCompany)
        Me.tpCompany.Location = New System.Drawing.Point(4, 22)
        Me.tpCompany.Name = "tpCompany"
        Me.tpCompany.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCompany.Size = New System.Drawing.Size(652, 562)
        Me.tpCompany.TabIndex = 6
        Me.tpCompany.UseVisualStyleBackColor = True
        Me.tpCompany.Text = "Company"
        '
        'tpNotes
        '
        Me.tpNotes.Controls.Add(Me.lvNotes)
        Me.tpNotes.Controls.Add(Me.btnNoteAdd)
        Me.tpNotes.Location = New System.Drawing.Point(4, 22)
        Me.tpNotes.Name = "tpNotes"
        Me.tpNotes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNotes.Size = New System.Drawing.Size(652, 562)
        Me.tpNotes.TabIndex = 7
        Me.tpNotes.UseVisualStyleBackColor = True
        Me.tpNotes.Text = "Notes"
        '
        'tpEvents
        '
        Me.tpEvents.Controls.Add(Me.lvEvents)
        Me.tpEvents.Controls.Add(Me.btnEventNew)
        Me.tpEvents.Controls.Add(Me.btnEventUpdate)
        Me.tpEvents.Controls.Add(Me.btnEventCancel)
        Me.tpEvents.Controls.Add(Me.btnEventComplete)
        Me.tpEvents.Location = New System.Drawing.Point(4, 22)
        Me.tpEvents.Name = "tpEvents"
        Me.tpEvents.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEvents.Size = New System.Drawing.Size(652, 562)
        Me.tpEvents.TabIndex = 8
        Me.tpEvents.UseVisualStyleBackColor = True
        Me.tpEvents.Text = "Events"
        '
        'tpPurchases
        '
        Me.tpPurchases.Controls.Add(Me.lvPurchases)
        Me.tpPurchases.Controls.Add(Me.btnPurchaseAdd)
        Me.tpPurchases.Location = New System.Drawing.Point(4, 22)
        Me.tpPurchases.Name = "tpPurchases"
        Me.tpPurchases.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPurchases.Size = New System.Drawing.Size(652, 562)
        Me.tpPurchases.TabIndex = 9
        Me.tpPurchases.UseVisualStyleBackColor = True
        Me.tpPurchases.Text = "Purchases"
        '
        'tpDocuments
        '
        Me.tpDocuments.Controls.Add(Me.lvDocuments)
        Me.tpDocuments.Controls.Add(Me.btnPrint)
        Me.tpDocuments.Location = New System.Drawing.Point(4, 22)
        Me.tpDocuments.Name = "tpDocuments"
        Me.tpDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDocuments.Size = New System.Drawing.Size(652, 562)
        Me.tpDocuments.TabIndex = 10
        Me.tpDocuments.UseVisualStyleBackColor = True
        Me.tpDocuments.Text = "Documents"
        '
        'lbCompanyName
        '
        Me.lbCompanyName.Location = New System.Drawing.Point(10, 18)
        Me.lbCompanyName.Name = "lbCompanyName"
        Me.lbCompanyName.Size = New System.Drawing.Size(115, 13)
        Me.lbCompanyName.TabIndex = 11
        Me.lbCompanyName.Text = "Company Name"
        '
        'tbCompanyName
        '
        Me.tbCompanyName.Location = New System.Drawing.Point(130, 15)
        Me.tbCompanyName.Name = "tbCompanyName"
        Me.tbCompanyName.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyName.TabIndex = 12
        '
        'lbAddress
        '
        Me.lbAddress.Location = New System.Drawing.Point(10, 46)
        Me.lbAddress.Name = "lbAddress"
        Me.lbAddress.Size = New System.Drawing.Size(115, 13)
        Me.lbAddress.TabIndex = 13
        Me.lbAddress.Text = "Address"
        '
        'tbCompanyAddressLine1
        '
        Me.tbCompanyAddressLine1.Location = New System.Drawing.Point(130, 43)
        Me.tbCompanyAddressLine1.Name = "tbCompanyAddressLine1"
        Me.tbCompanyAddressLine1.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyAddressLine1.TabIndex = 14
        '
        'tbCompanyAddressLine2
        '
        Me.tbCompanyAddressLine2.Location = New System.Drawing.Point(130, 71)
        Me.tbCompanyAddressLine2.Name = "tbCompanyAddressLine2"
        Me.tbCompanyAddressLine2.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyAddressLine2.TabIndex = 15
        '
        'tbCompanyAddressLine3
        '
        Me.tbCompanyAddressLine3.Location = New System.Drawing.Point(130, 99)
        Me.tbCompanyAddressLine3.Name = "tbCompanyAddressLine3"
        Me.tbCompanyAddressLine3.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyAddressLine3.TabIndex = 16
        '
        'tbCompanyAddressLine4
        '
        Me.tbCompanyAddressLine4.Location = New System.Drawing.Point(130, 127)
        Me.tbCompanyAddressLine4.Name = "tbCompanyAddressLine4"
        Me.tbCompanyAddressLine4.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyAddressLine4.TabIndex = 17
        '
        'lbTown
        '
        Me.lbTown.Location = New System.Drawing.Point(10, 158)
        Me.lbTown.Name = "lbTown"
        Me.lbTown.Size = New System.Drawing.Size(115, 13)
        Me.lbTown.TabIndex = 18
        Me.lbTown.Text = "Town"
        '
        'tbCompanyTown
        '
        Me.tbCompanyTown.Location = New System.Drawing.Point(130, 155)
        Me.tbCompanyTown.Name = "tbCompanyTown"
        Me.tbCompanyTown.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyTown.TabIndex = 19
        '
        'lbCounty
        '
        Me.lbCounty.Location = New System.Drawing.Point(10, 186)
        Me.lbCounty.Name = "lbCounty"
        Me.lbCounty.Size = New System.Drawing.Size(115, 13)
        Me.lbCounty.TabIndex = 20
        Me.lbCounty.Text = "County"
        '
        'tbCompanyCounty
        '
        Me.tbCompanyCounty.Location = New System.Drawing.Point(130, 183)
        Me.tbCompanyCounty.Name = "tbCompanyCounty"
        Me.tbCompanyCounty.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyCounty.TabIndex = 21
        '
        'lbPostcode
        '
        Me.lbPostcode.Location = New System.Drawing.Point(10, 214)
        Me.lbPostcode.Name = "lbPostcode"
        Me.lbPostcode.Size = New System.Drawing.Size(115, 13)
        Me.lbPostcode.TabIndex = 22
        Me.lbPostcode.Text = "Postcode"
        '
        'tbCompanyPostcode
        '
        Me.tbCompanyPostcode.Location = New System.Drawing.Point(130, 211)
        Me.tbCompanyPostcode.Name = "tbCompanyPostcode"
        Me.tbCompanyPostcode.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyPostcode.TabIndex = 23
        '
        'lbTel
        '
        Me.lbTel.Location = New System.Drawing.Point(10, 242)
        Me.lbTel.Name = "lbTel"
        Me.lbTel.Size = New System.Drawing.Size(115, 13)
        Me.lbTel.TabIndex = 24
        Me.lbTel.Text = "Telephone"
        '
        'tbCompanyTel
        '
        Me.tbCompanyTel.Location = New System.Drawing.Point(130, 239)
        Me.tbCompanyTel.Name = "tbCompanyTel"
        Me.tbCompanyTel.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyTel.TabIndex = 25
        '
        'lbEmail
        '
        Me.lbEmail.Location = New System.Drawing.Point(10, 270)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(115, 13)
        Me.lbEmail.TabIndex = 26
        Me.lbEmail.Text = "Email"
        '
        'tbCompanyEmail
        '
        Me.tbCompanyEmail.Location = New System.Drawing.Point(130, 267)
        Me.tbCompanyEmail.Name = "tbCompanyEmail"
        Me.tbCompanyEmail.Size = New System.Drawing.Size(200, 20)
        Me.tbCompanyEmail.TabIndex = 27
        '
        'lbBusinessType
        '
        Me.lbBusinessType.Location = New System.Drawing.Point(345, 18)
        Me.lbBusinessType.Name = "lbBusinessType"
        Me.lbBusinessType.Size = New System.Drawing.Size(110, 13)
        Me.lbBusinessType.TabIndex = 28
        Me.lbBusinessType.Text = "Business Type"
        '
        'cbCompanyBusinessType
        '
        Me.cbCompanyBusinessType.FormattingEnabled = True
        Me.cbCompanyBusinessType.Location = New System.Drawing.Point(460, 15)
        Me.cbCompanyBusinessType.Name = "cbCompanyBusinessType"
        Me.cbCompanyBusinessType.Size = New System.Drawing.Size(130, 21)
        Me.cbCompanyBusinessType.TabIndex = 29
        '
        'btnNewBusinessType
        '
        Me.btnNewBusinessType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewBusinessType.Location = New System.Drawing.Point(595, 14)
        Me.btnNewBusinessType.Name = "btnNewBusinessType"
        Me.btnNewBusinessType.Size = New System.Drawing.Size(50, 23)
        Me.btnNewBusinessType.TabIndex = 30
        Me.btnNewBusinessType.UseVisualStyleBackColor = True
        Me.btnNewBusinessType.Text = "New"
        '
        'lbReferredBy
        '
        Me.lbReferredBy.Location = New System.Drawing.Point(345, 46)
        Me.lbReferredBy.Name = "lbReferredBy"
        Me.lbReferredBy.Size = New System.Drawing.Size(110, 13)
        Me.lbReferredBy.TabIndex = 31
        Me.lbReferredBy.Text = "Referred By"
        '
        'cbCompanyReferredBy
        '
        Me.cbCompanyReferredBy.FormattingEnabled = True
        Me.cbCompanyReferredBy.Location = New System.Drawing.Point(460, 43)
        Me.cbCompanyReferredBy.Name = "cbCompanyReferredBy"
        Me.cbCompanyReferredBy.Size = New System.Drawing.Size(130, 21)
        Me.cbCompanyReferredBy.TabIndex = 32
        '
        'btnNewReferredBy
        '
        Me.btnNewReferredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewReferredBy.Location = New System.Drawing.Point(595, 42)
        Me.btnNewReferredBy.Name = "btnNewReferredBy"
        Me.btnNewReferredBy.Size = New System.Drawing.Size(50, 23)
        Me.btnNewReferredBy.TabIndex = 33
        Me.btnNewReferredBy.UseVisualStyleBackColor = True
        Me.btnNewReferredBy.Text = "New"
        '
        'lbLastContactDate
        '
        Me.lbLastContactDate.Location = New System.Drawing.Point(345, 74)
        Me.lbLastContactDate.Name = "lbLastContactDate"
        Me.lbLastContactDate.Size = New System.Drawing.Size(110, 13)
        Me.lbLastContactDate.TabIndex = 34
        Me.lbLastContactDate.Text = "Last Contact"
        '
        'tbLastContactDate
        '
        Me.tbLastContactDate.ReadOnly = True
        Me.tbLastContactDate.Location = New System.Drawing.Point(460, 71)
        Me.tbLastContactDate.Name = "tbLastContactDate"
        Me.tbLastContactDate.Size = New System.Drawing.Size(95, 20)
        Me.tbLastContactDate.TabIndex = 35
        '
        'btnCompanyContacted
        '
        Me.btnCompanyContacted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompanyContacted.Location = New System.Drawing.Point(560, 70)
        Me.btnCompanyContacted.Name = "btnCompanyContacted"
        Me.btnCompanyContacted.Size = New System.Drawing.Size(85, 23)
        Me.btnCompanyContacted.TabIndex = 36
        Me.btnCompanyContacted.UseVisualStyleBackColor = True
        Me.btnCompanyContacted.Text = "Contacted"
        '
        'lbCompanyUser1
        '
        Me.lbCompanyUser1.Location = New System.Drawing.Point(345, 102)
        Me.lbCompanyUser1.Name = "lbCompanyUser1"
        Me.lbCompanyUser1.Size = New System.Drawing.Size(110, 13)
        Me.lbCompanyUser1.TabIndex = 37
        Me.lbCompanyUser1.Text = "User Field 1"
        '
        'tbCompanyUser1
        '
        Me.tbCompanyUser1.Location = New System.Drawing.Point(460, 99)
        Me.tbCompanyUser1.Name = "tbCompanyUser1"
        Me.tbCompanyUser1.Size = New System.Drawing.Size(185, 20)
        Me.tbCompanyUser1.TabIndex = 38
        '
        'lbCompanyUser2
        '
        Me.lbCompanyUser2.Location = New System.Drawing.Point(345, 130)
        Me.lbCompanyUser2.Name = "lbCompanyUser2"
        Me.lbCompanyUser2.Size = New System.Drawing.Size(110, 13)
        Me.lbCompanyUser2.TabIndex = 39
        Me.lbCompanyUser2.Text = "User Field 2"
        '
        'tbCompanyUser2
        '
        Me.tbCompanyUser2.Location = New System.Drawing.Point(460, 127)
        Me.tbCompanyUser2.Name = "tbCompanyUser2"
        Me.tbCompanyUser2.Size = New System.Drawing.Size(185, 20)
        Me.tbCompanyUser2.TabIndex = 40
        '
        'lbCompanyUser3
        '
        Me.lbCompanyUser3.Location = New System.Drawing.Point(345, 158)
        Me.lbCompanyUser3.Name = "lbCompanyUser3"
        Me.lbCompanyUser3.Size = New System.Drawing.Size(110, 13)
        Me.lbCompanyUser3.TabIndex = 41
        Me.lbCompanyUser3.Text = "User Field 3"
        '
        'tbCompanyUser3
        '
        Me.tbCompanyUser3.Location = New System.Drawing.Point(460, 155)
        Me.tbCompanyUser3.Name = "tbCompanyUser3"
        Me.tbCompanyUser3.Size = New System.Drawing.Size(185, 20)
        Me.tbCompanyUser3.TabIndex = 42
        '
        'lbContact1Details
        '
        Me.lbContact1Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Details.Location = New System.Drawing.Point(345, 186)
        Me.lbContact1Details.Name = "lbContact1Details"
        Me.lbContact1Details.Size = New System.Drawing.Size(200, 13)
        Me.lbContact1Details.TabIndex = 43
        Me.lbContact1Details.Text = "Primary Contact"
        '
        'lbContact1Title
        '
        Me.lbContact1Title.Location = New System.Drawing.Point(345, 214)
        Me.lbContact1Title.Name = "lbContact1Title"
        Me.lbContact1Title.Size = New System.Drawing.Size(110, 13)
        Me.lbContact1Title.TabIndex = 44
        Me.lbContact1Title.Text = "Title"
        '
        'tbContact1Title
        '
        Me.tbContact1Title.Location = New System.Drawing.Point(460, 211)
        Me.tbContact1Title.Name = "tbContact1Title"
        Me.tbContact1Title.Size = New System.Drawing.Size(185, 20)
        Me.tbContact1Title.TabIndex = 45
        '
        'lbContact1FirstName
        '
        Me.lbContact1FirstName.Location = New System.Drawing.Point(345, 242)
        Me.lbContact1FirstName.Name = "lbContact1FirstName"
        Me.lbContact1FirstName.Size = New System.Drawing.Size(110, 13)
        Me.lbContact1FirstName.TabIndex = 46
        Me.lbContact1FirstName.Text = "First Name"
        '
        'tbContact1FirstName
        '
        Me.tbContact1FirstName.Location = New System.Drawing.Point(460, 239)
        Me.tbContact1FirstName.Name = "tbContact1FirstName"
        Me.tbContact1FirstName.Size = New System.Drawing.Size(185, 20)
        Me.tbContact1FirstName.TabIndex = 47
        '
        'lbContact1LastName
        '
        Me.lbContact1LastName.Location = New System.Drawing.Point(345, 270)
        Me.lbContact1LastName.Name = "lbContact1LastName"
        Me.lbContact1LastName.Size = New System.Drawing.Size(110, 13)
        Me.lbContact1LastName.TabIndex = 48
        Me.lbContact1LastName.Text = "Last Name"
        '
        'tbContact1LastName
        '
        Me.tbContact1LastName.Location = New System.Drawing.Point(460, 267)
        Me.tbContact1LastName.Name = "tbContact1LastName"
        Me.tbContact1LastName.Size = New System.Drawing.Size(185, 20)
        Me.tbContact1LastName.TabIndex = 49
        '
        'btnAddCompany
        '
        Me.btnAddCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCompany.Image = My.Resources.Resources.add_16x16
        Me.btnAddCompany.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddCompany.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAddCompany.Location = New System.Drawing.Point(10, 310)
        Me.btnAddCompany.Name = "btnAddCompany"
        Me.btnAddCompany.Size = New System.Drawing.Size(140, 30)
        Me.btnAddCompany.TabIndex = 50
        Me.btnAddCompany.UseVisualStyleBackColor = True
        Me.btnAddCompany.Text = "New Company"
        '
        'btnUpdateCompany
        '
        Me.btnUpdateCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateCompany.Image = My.Resources.Resources.ok_16x16
        Me.btnUpdateCompany.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateCompany.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnUpdateCompany.Location = New System.Drawing.Point(160, 310)
        Me.btnUpdateCompany.Name = "btnUpdateCompany"
        Me.btnUpdateCompany.Size = New System.Drawing.Size(140, 30)
        Me.btnUpdateCompany.TabIndex = 51
        Me.btnUpdateCompany.UseVisualStyleBackColor = True
        Me.btnUpdateCompany.Text = "Update Company"
        '
        'btnDeleteCompany
        '
        Me.btnDeleteCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteCompany.Image = My.Resources.Resources.delete_16x16
        Me.btnDeleteCompany.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteCompany.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDeleteCompany.Location = New System.Drawing.Point(310, 310)
        Me.btnDeleteCompany.Name = "btnDeleteCompany"
        Me.btnDeleteCompany.Size = New System.Drawing.Size(140, 30)
        Me.btnDeleteCompany.TabIndex = 52
        Me.btnDeleteCompany.UseVisualStyleBackColor = True
        Me.btnDeleteCompany.Text = "Delete Company"
        '
        'chNoteDate
        '
        Me.chNoteDate.Text = "Date"
        Me.chNoteDate.Width = 115
        '
        'chNoteUser
        '
        Me.chNoteUser.Text = "User"
        Me.chNoteUser.Width = 110
        '
        'chNoteType
        '
        Me.chNoteType.Text = "Type"
        Me.chNoteType.Width = 80
        '
        'chNoteDetail
        '
        Me.chNoteDetail.Text = "Detail"
        Me.chNoteDetail.Width = 320
        '
        'lvNotes
        '
        Me.lvNotes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chNoteDate, Me.chNoteUser, Me.chNoteType, Me.chNoteDetail})
        Me.lvNotes.FullRowSelect = True
        Me.lvNotes.HideSelection = False
        Me.lvNotes.Location = New System.Drawing.Point(6, 6)
        Me.lvNotes.MultiSelect = False
        Me.lvNotes.Name = "lvNotes"
        Me.lvNotes.Size = New System.Drawing.Size(640, 500)
        Me.lvNotes.TabIndex = 53
        Me.lvNotes.UseCompatibleStateImageBehavior = False
        Me.lvNotes.View = System.Windows.Forms.View.Details
        '
        'btnNoteAdd
        '
        Me.btnNoteAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoteAdd.Image = My.Resources.Resources.add_16x16
        Me.btnNoteAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNoteAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNoteAdd.Location = New System.Drawing.Point(6, 516)
        Me.btnNoteAdd.Name = "btnNoteAdd"
        Me.btnNoteAdd.Size = New System.Drawing.Size(130, 30)
        Me.btnNoteAdd.TabIndex = 54
        Me.btnNoteAdd.UseVisualStyleBackColor = True
        Me.btnNoteAdd.Text = "Add Note"
        '
        'chEventDate
        '
        Me.chEventDate.Text = "Date"
        Me.chEventDate.Width = 80
        '
        'chEventTime
        '
        Me.chEventTime.Text = "Time"
        Me.chEventTime.Width = 50
        '
        'chEventAllocatedTo
        '
        Me.chEventAllocatedTo.Text = "Allocated To"
        Me.chEventAllocatedTo.Width = 120
        '
        'chEventDetail
        '
        Me.chEventDetail.Text = "Detail"
        Me.chEventDetail.Width = 290
        '
        'chEventStatus
        '
        Me.chEventStatus.Text = "Status"
        Me.chEventStatus.Width = 90
        '
        'lvEvents
        '
        Me.lvEvents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chEventDate, Me.chEventTime, Me.chEventAllocatedTo, Me.chEventDetail, Me.chEventStatus})
        Me.lvEvents.FullRowSelect = True
        Me.lvEvents.HideSelection = False
        Me.lvEvents.Location = New System.Drawing.Point(6, 6)
        Me.lvEvents.MultiSelect = False
        Me.lvEvents.Name = "lvEvents"
        Me.lvEvents.Size = New System.Drawing.Size(640, 500)
        Me.lvEvents.TabIndex = 55
        Me.lvEvents.UseCompatibleStateImageBehavior = False
        Me.lvEvents.View = System.Windows.Forms.View.Details
        '
        'btnEventNew
        '
        Me.btnEventNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventNew.Image = My.Resources.Resources.add_16x16
        Me.btnEventNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEventNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEventNew.Location = New System.Drawing.Point(6, 516)
        Me.btnEventNew.Name = "btnEventNew"
        Me.btnEventNew.Size = New System.Drawing.Size(130, 30)
        Me.btnEventNew.TabIndex = 56
        Me.btnEventNew.UseVisualStyleBackColor = True
        Me.btnEventNew.Text = "New Event"
        '
        'btnEventUpdate
        '
        Me.btnEventUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventUpdate.Image = My.Resources.Resources.ok_16x16
        Me.btnEventUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEventUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEventUpdate.Location = New System.Drawing.Point(146, 516)
        Me.btnEventUpdate.Name = "btnEventUpdate"
        Me.btnEventUpdate.Size = New System.Drawing.Size(130, 30)
        Me.btnEventUpdate.TabIndex = 57
        Me.btnEventUpdate.UseVisualStyleBackColor = True
        Me.btnEventUpdate.Text = "Update Event"
        '
        'btnEventCancel
        '
        Me.btnEventCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventCancel.Image = My.Resources.Resources.delete_16x16
        Me.btnEventCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEventCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEventCancel.Location = New System.Drawing.Point(286, 516)
        Me.btnEventCancel.Name = "btnEventCancel"
        Me.btnEventCancel.Size = New System.Drawing.Size(130, 30)
        Me.btnEventCancel.TabIndex = 58
        Me.btnEventCancel.UseVisualStyleBackColor = True
        Me.btnEventCancel.Text = "Cancel Event"
        '
        'btnEventComplete
        '
        Me.btnEventComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventComplete.Image = My.Resources.Resources.ok_16x16
        Me.btnEventComplete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEventComplete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEventComplete.Location = New System.Drawing.Point(426, 516)
        Me.btnEventComplete.Name = "btnEventComplete"
        Me.btnEventComplete.Size = New System.Drawing.Size(140, 30)
        Me.btnEventComplete.TabIndex = 59
        Me.btnEventComplete.UseVisualStyleBackColor = True
        Me.btnEventComplete.Text = "Complete Event"
        '
        'chPurchaseDate
        '
        Me.chPurchaseDate.Text = "Date"
        Me.chPurchaseDate.Width = 80
        '
        'chPurchaseCode
        '
        Me.chPurchaseCode.Text = "Code"
        Me.chPurchaseCode.Width = 90
        '
        'chPurchaseDesc
        '
        Me.chPurchaseDesc.Text = "Description"
        Me.chPurchaseDesc.Width = 250
        '
        'chPurchaseCost
        '
        Me.chPurchaseCost.Text = "Cost"
        Me.chPurchaseCost.Width = 70
        '
        'chPurchaseQty
        '
        Me.chPurchaseQty.Text = "Quantity"
        Me.chPurchaseQty.Width = 60
        '
        'chPurchaseTotal
        '
        Me.chPurchaseTotal.Text = "Total"
        Me.chPurchaseTotal.Width = 80
        '
        'lvPurchases
        '
        Me.lvPurchases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chPurchaseDate, Me.chPurchaseCode, Me.chPurchaseDesc, Me.chPurchaseCost, Me.chPurchaseQty, Me.chPurchaseTotal})
        Me.lvPurchases.FullRowSelect = True
        Me.lvPurchases.HideSelection = False
        Me.lvPurchases.Location = New System.Drawing.Point(6, 6)
        Me.lvPurchases.MultiSelect = False
        Me.lvPurchases.Name = "lvPurchases"
        Me.lvPurchases.Size = New System.Drawing.Size(640, 500)
        Me.lvPurchases.TabIndex = 60
        Me.lvPurchases.UseCompatibleStateImageBehavior = False
        Me.lvPurchases.View = System.Windows.Forms.View.Details
        '
        'btnPurchaseAdd
        '
        Me.btnPurchaseAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchaseAdd.Image = My.Resources.Resources.add_16x16
        Me.btnPurchaseAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPurchaseAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPurchaseAdd.Location = New System.Drawing.Point(6, 516)
        Me.btnPurchaseAdd.Name = "btnPurchaseAdd"
        Me.btnPurchaseAdd.Size = New System.Drawing.Size(140, 30)
        Me.btnPurchaseAdd.TabIndex = 61
        Me.btnPurchaseAdd.UseVisualStyleBackColor = True
        Me.btnPurchaseAdd.Text = "Add Purchase"
        '
        'chDocument
        '
        Me.chDocument.Text = "Document"
        Me.chDocument.Width = 600
        '
        'lvDocuments
        '
        Me.lvDocuments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDocument})
        Me.lvDocuments.FullRowSelect = True
        Me.lvDocuments.HideSelection = False
        Me.lvDocuments.Location = New System.Drawing.Point(6, 6)
        Me.lvDocuments.MultiSelect = False
        Me.lvDocuments.Name = "lvDocuments"
        Me.lvDocuments.Size = New System.Drawing.Size(640, 500)
        Me.lvDocuments.TabIndex = 62
        Me.lvDocuments.UseCompatibleStateImageBehavior = False
        Me.lvDocuments.View = System.Windows.Forms.View.Details
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Image = My.Resources.Resources.file_add_16x16
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPrint.Location = New System.Drawing.Point(6, 516)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(130, 30)
        Me.btnPrint.TabIndex = 63
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.Text = "Print"
        '
        'ssStatusStrip
        '
        Me.ssStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.ssStatusStrip.Location = New System.Drawing.Point(0, 628)
        Me.ssStatusStrip.Name = "ssStatusStrip"
        Me.ssStatusStrip.Size = New System.Drawing.Size(996, 22)
        Me.ssStatusStrip.TabIndex = 64
        '
        'ssStatus
        '
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(981, 17)
        Me.ssStatus.Spring = True
        Me.ssStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ssStatus.Text = ""
        '
        'VIPCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 650)
        Me.Controls.Add(Me.tcContacts)
        Me.Controls.Add(Me.lvCompanies)
        Me.Controls.Add(Me.pbHelp01)
        Me.Controls.Add(Me.lbCompanies)
        Me.Controls.Add(Me.ssStatusStrip)
        Me.Controls.Add(Me.msMain)
        Me.MainMenuStrip = Me.msMain
        Me.Name = "VIPCRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PelvoTix"
        Me.msMain.ResumeLayout(False)
        Me.msMain.PerformLayout()
        Me.tcContacts.ResumeLayout(False)
        Me.tpCompany.ResumeLayout(False)
        Me.tpCompany.PerformLayout()
        Me.tpNotes.ResumeLayout(False)
        Me.tpEvents.ResumeLayout(False)
        Me.tpPurchases.ResumeLayout(False)
        Me.tpDocuments.ResumeLayout(False)
        Me.ssStatusStrip.ResumeLayout(False)
        Me.ssStatusStrip.PerformLayout()
        CType(Me.pbHelp01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents msMain As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmiFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNewDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOpenDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetupWizard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMaintenance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiBusinessTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReferredBy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUserFields As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTemplates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUsers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTransactionHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLayouts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSimplifiedCompany As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSimplifiedContact As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiComprehensiveContactBased As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbCompanies As System.Windows.Forms.Label
    Friend WithEvents pbHelp01 As System.Windows.Forms.PictureBox
    Friend WithEvents chCompany As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPrimaryContact As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvCompanies As System.Windows.Forms.ListView
    Friend WithEvents tcContacts As System.Windows.Forms.TabControl
    Friend WithEvents tpCompany As System.Windows.Forms.TabPage
    Friend WithEvents tpNotes As System.Windows.Forms.TabPage
    Friend WithEvents tpEvents As System.Windows.Forms.TabPage
    Friend WithEvents tpPurchases As System.Windows.Forms.TabPage
    Friend WithEvents tpDocuments As System.Windows.Forms.TabPage
    Friend WithEvents lbCompanyName As System.Windows.Forms.Label
    Friend WithEvents tbCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lbAddress As System.Windows.Forms.Label
    Friend WithEvents tbCompanyAddressLine1 As System.Windows.Forms.TextBox
    Friend WithEvents tbCompanyAddressLine2 As System.Windows.Forms.TextBox
    Friend WithEvents tbCompanyAddressLine3 As System.Windows.Forms.TextBox
    Friend WithEvents tbCompanyAddressLine4 As System.Windows.Forms.TextBox
    Friend WithEvents lbTown As System.Windows.Forms.Label
    Friend WithEvents tbCompanyTown As System.Windows.Forms.TextBox
    Friend WithEvents lbCounty As System.Windows.Forms.Label
    Friend WithEvents tbCompanyCounty As System.Windows.Forms.TextBox
    Friend WithEvents lbPostcode As System.Windows.Forms.Label
    Friend WithEvents tbCompanyPostcode As System.Windows.Forms.TextBox
    Friend WithEvents lbTel As System.Windows.Forms.Label
    Friend WithEvents tbCompanyTel As System.Windows.Forms.TextBox
    Friend WithEvents lbEmail As System.Windows.Forms.Label
    Friend WithEvents tbCompanyEmail As System.Windows.Forms.TextBox
    Friend WithEvents lbBusinessType As System.Windows.Forms.Label
    Friend WithEvents cbCompanyBusinessType As System.Windows.Forms.ComboBox
    Friend WithEvents btnNewBusinessType As System.Windows.Forms.Button
    Friend WithEvents lbReferredBy As System.Windows.Forms.Label
    Friend WithEvents cbCompanyReferredBy As System.Windows.Forms.ComboBox
    Friend WithEvents btnNewReferredBy As System.Windows.Forms.Button
    Friend WithEvents lbLastContactDate As System.Windows.Forms.Label
    Friend WithEvents tbLastContactDate As System.Windows.Forms.TextBox
    Friend WithEvents btnCompanyContacted As System.Windows.Forms.Button
    Friend WithEvents lbCompanyUser1 As System.Windows.Forms.Label
    Friend WithEvents tbCompanyUser1 As System.Windows.Forms.TextBox
    Friend WithEvents lbCompanyUser2 As System.Windows.Forms.Label
    Friend WithEvents tbCompanyUser2 As System.Windows.Forms.TextBox
    Friend WithEvents lbCompanyUser3 As System.Windows.Forms.Label
    Friend WithEvents tbCompanyUser3 As System.Windows.Forms.TextBox
    Friend WithEvents lbContact1Details As System.Windows.Forms.Label
    Friend WithEvents lbContact1Title As System.Windows.Forms.Label
    Friend WithEvents tbContact1Title As System.Windows.Forms.TextBox
    Friend WithEvents lbContact1FirstName As System.Windows.Forms.Label
    Friend WithEvents tbContact1FirstName As System.Windows.Forms.TextBox
    Friend WithEvents lbContact1LastName As System.Windows.Forms.Label
    Friend WithEvents tbContact1LastName As System.Windows.Forms.TextBox
    Friend WithEvents btnAddCompany As System.Windows.Forms.Button
    Friend WithEvents btnUpdateCompany As System.Windows.Forms.Button
    Friend WithEvents btnDeleteCompany As System.Windows.Forms.Button
    Friend WithEvents chNoteDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNoteUser As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNoteType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNoteDetail As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvNotes As System.Windows.Forms.ListView
    Friend WithEvents btnNoteAdd As System.Windows.Forms.Button
    Friend WithEvents chEventDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chEventTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chEventAllocatedTo As System.Windows.Forms.ColumnHeader
    Friend WithEvents chEventDetail As System.Windows.Forms.ColumnHeader
    Friend WithEvents chEventStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvEvents As System.Windows.Forms.ListView
    Friend WithEvents btnEventNew As System.Windows.Forms.Button
    Friend WithEvents btnEventUpdate As System.Windows.Forms.Button
    Friend WithEvents btnEventCancel As System.Windows.Forms.Button
    Friend WithEvents btnEventComplete As System.Windows.Forms.Button
    Friend WithEvents chPurchaseDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPurchaseCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPurchaseDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPurchaseCost As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPurchaseQty As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPurchaseTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPurchases As System.Windows.Forms.ListView
    Friend WithEvents btnPurchaseAdd As System.Windows.Forms.Button
    Friend WithEvents chDocument As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvDocuments As System.Windows.Forms.ListView
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents ssStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ssStatus As System.Windows.Forms.ToolStripStatusLabel
End Class
