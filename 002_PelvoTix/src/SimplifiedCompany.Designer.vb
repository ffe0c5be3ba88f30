Partial Class SimplifiedCompany
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnExportLayout = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ssStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tcContacts = New System.Windows.Forms.TabControl()
        Me.tpCompany = New System.Windows.Forms.TabPage()
        Me.tbLastContactDate = New System.Windows.Forms.TextBox()
        Me.pbHelp01 = New System.Windows.Forms.PictureBox()
        Me.tbCompanyName = New System.Windows.Forms.TextBox()
        Me.llSecondaryContact1 = New System.Windows.Forms.LinkLabel()
        Me.llCompany1 = New System.Windows.Forms.LinkLabel()
        Me.llPrimaryContact1 = New System.Windows.Forms.LinkLabel()
        Me.tbCompanyUser3 = New System.Windows.Forms.TextBox()
        Me.tbCompanyUser2 = New System.Windows.Forms.TextBox()
        Me.tbCompanyUser1 = New System.Windows.Forms.TextBox()
        Me.btnNewReferredBy = New System.Windows.Forms.Button()
        Me.tbCompanyNotes = New System.Windows.Forms.TextBox()
        Me.cbCompanyReferredBy = New System.Windows.Forms.ComboBox()
        Me.btnCompanyContacted = New System.Windows.Forms.Button()
        Me.lbUpdateDetailsCompany = New System.Windows.Forms.Label()
        Me.btnDeleteCompany = New System.Windows.Forms.Button()
        Me.btnNewBusinessType = New System.Windows.Forms.Button()
        Me.btnAddCompany = New System.Windows.Forms.Button()
        Me.cbCompanyBusinessType = New System.Windows.Forms.ComboBox()
        Me.tbCompanyLastOrderDate = New System.Windows.Forms.TextBox()
        Me.btnUpdateCompany = New System.Windows.Forms.Button()
        Me.lbErrCompanyLastOrderDate = New System.Windows.Forms.Label()
        Me.lbErrCompanyWebsite = New System.Windows.Forms.Label()
        Me.lbErrCompanyEmail = New System.Windows.Forms.Label()
        Me.lbTown = New System.Windows.Forms.Label()
        Me.lbCounty = New System.Windows.Forms.Label()
        Me.tbCompanyAccountNo = New System.Windows.Forms.TextBox()
        Me.lbAddress = New System.Windows.Forms.Label()
        Me.lbPostcode = New System.Windows.Forms.Label()
        Me.lbTel = New System.Windows.Forms.Label()
        Me.lbWebsite = New System.Windows.Forms.Label()
        Me.lbAccountNo = New System.Windows.Forms.Label()
        Me.lbFax = New System.Windows.Forms.Label()
        Me.lbErrCompanyTel = New System.Windows.Forms.Label()
        Me.lbErrCompanyFax = New System.Windows.Forms.Label()
        Me.lbCompanyName = New System.Windows.Forms.Label()
        Me.lbEmail = New System.Windows.Forms.Label()
        Me.tbCompanyAddressLine1 = New System.Windows.Forms.TextBox()
        Me.tbCompanyAddressLine2 = New System.Windows.Forms.TextBox()
        Me.tbCompanyAddressLine3 = New System.Windows.Forms.TextBox()
        Me.btnSendCompanyEmail = New System.Windows.Forms.Button()
        Me.tbCompanyAddressLine4 = New System.Windows.Forms.TextBox()
        Me.btnVisitWebsite = New System.Windows.Forms.Button()
        Me.tbCompanyTown = New System.Windows.Forms.TextBox()
        Me.tbCompanyEmail = New System.Windows.Forms.TextBox()
        Me.tbCompanyCounty = New System.Windows.Forms.TextBox()
        Me.tbCompanyWebsite = New System.Windows.Forms.TextBox()
        Me.tbCompanyPostcode = New System.Windows.Forms.TextBox()
        Me.tbCompanyFax = New System.Windows.Forms.TextBox()
        Me.tbCompanyTel = New System.Windows.Forms.TextBox()
        Me.lbCompanyUser3 = New System.Windows.Forms.Label()
        Me.lbCompanyUser2 = New System.Windows.Forms.Label()
        Me.lbCompanyUser1 = New System.Windows.Forms.Label()
        Me.lbCompanyNotes = New System.Windows.Forms.Label()
        Me.lbReferredBy = New System.Windows.Forms.Label()
        Me.lbLastContactDate = New System.Windows.Forms.Label()
        Me.lbBusinessDate = New System.Windows.Forms.Label()
        Me.lbLastOrderNo = New System.Windows.Forms.Label()
        Me.lbErrCompanyUser3 = New System.Windows.Forms.Label()
        Me.lbErrCompanyUser2 = New System.Windows.Forms.Label()
        Me.lbErrCompanyUser1 = New System.Windows.Forms.Label()
        Me.lbCompanyDetails = New System.Windows.Forms.Label()
        Me.tpPrimaryContact = New System.Windows.Forms.TabPage()
        Me.llPrimaryContact2 = New System.Windows.Forms.LinkLabel()
        Me.llSecondaryContact2 = New System.Windows.Forms.LinkLabel()
        Me.btnDeleteContact1 = New System.Windows.Forms.Button()
        Me.btnAddContact1 = New System.Windows.Forms.Button()
        Me.llCompany2 = New System.Windows.Forms.LinkLabel()
        Me.btnUpdateContact1 = New System.Windows.Forms.Button()
        Me.lbUpdateDetailsContact1 = New System.Windows.Forms.Label()
        Me.lbContact1JobTitle = New System.Windows.Forms.Label()
        Me.tbContact1JobTitle = New System.Windows.Forms.TextBox()
        Me.lbContact1Notes = New System.Windows.Forms.Label()
        Me.tbContact1Notes = New System.Windows.Forms.TextBox()
        Me.lbContact1Manager = New System.Windows.Forms.Label()
        Me.tbContact1Manager = New System.Windows.Forms.TextBox()
        Me.lbContact1Spouse = New System.Windows.Forms.Label()
        Me.tbContact1Spouse = New System.Windows.Forms.TextBox()
        Me.lbContact1Dept = New System.Windows.Forms.Label()
        Me.tbContact1Dept = New System.Windows.Forms.TextBox()
        Me.lbContact1Birthday = New System.Windows.Forms.Label()
        Me.tbContact1Birthday = New System.Windows.Forms.TextBox()
        Me.tbContact1FirstName = New System.Windows.Forms.TextBox()
        Me.lbContact1LastName = New System.Windows.Forms.Label()
        Me.lbContact1FirstName = New System.Windows.Forms.Label()
        Me.lbContact1Title = New System.Windows.Forms.Label()
        Me.lbContact1Tel = New System.Windows.Forms.Label()
        Me.lbContact1Mob = New System.Windows.Forms.Label()
        Me.lbContact1Email = New System.Windows.Forms.Label()
        Me.lbContact1Fax = New System.Windows.Forms.Label()
        Me.tbContact1LastName = New System.Windows.Forms.TextBox()
        Me.btnSendContact1Email = New System.Windows.Forms.Button()
        Me.tbContact1Title = New System.Windows.Forms.TextBox()
        Me.tbContact1Fax = New System.Windows.Forms.TextBox()
        Me.tbContact1Tel = New System.Windows.Forms.TextBox()
        Me.tbContact1Email = New System.Windows.Forms.TextBox()
        Me.tbContact1Mob = New System.Windows.Forms.TextBox()
        Me.lbErrContact1Tel = New System.Windows.Forms.Label()
        Me.lbErrContact1Fax = New System.Windows.Forms.Label()
        Me.lbErrContact1Mob = New System.Windows.Forms.Label()
        Me.lbErrContact1Email = New System.Windows.Forms.Label()
        Me.lbErrContact1Birthday = New System.Windows.Forms.Label()
        Me.lbContact1Details = New System.Windows.Forms.Label()
        Me.pbHelp02 = New System.Windows.Forms.PictureBox()
        Me.tpSecondaryContact = New System.Windows.Forms.TabPage()
        Me.pbHelp03 = New System.Windows.Forms.PictureBox()
        Me.btnDeleteContact2 = New System.Windows.Forms.Button()
        Me.btnAddContact2 = New System.Windows.Forms.Button()
        Me.llSecondaryContact3 = New System.Windows.Forms.LinkLabel()
        Me.btnUpdateContact2 = New System.Windows.Forms.Button()
        Me.llCompany3 = New System.Windows.Forms.LinkLabel()
        Me.lbContact2JobTitle = New System.Windows.Forms.Label()
        Me.lbUpdateDetailsContact2 = New System.Windows.Forms.Label()
        Me.llPrimaryContact3 = New System.Windows.Forms.LinkLabel()
        Me.tbContact2JobTitle = New System.Windows.Forms.TextBox()
        Me.lbContact2Details = New System.Windows.Forms.Label()
        Me.lbContact2Notes = New System.Windows.Forms.Label()
        Me.tbContact2FirstName = New System.Windows.Forms.TextBox()
        Me.tbContact2Notes = New System.Windows.Forms.TextBox()
        Me.lbContact2LastName = New System.Windows.Forms.Label()
        Me.lbContact2Manager = New System.Windows.Forms.Label()
        Me.lbContact2FirstName = New System.Windows.Forms.Label()
        Me.tbContact2Manager = New System.Windows.Forms.TextBox()
        Me.lbContact2Title = New System.Windows.Forms.Label()
        Me.lbContact2Spouse = New System.Windows.Forms.Label()
        Me.lbContact2Tel = New System.Windows.Forms.Label()
        Me.tbContact2Spouse = New System.Windows.Forms.TextBox()
        Me.lbContact2Mob = New System.Windows.Forms.Label()
        Me.lbContact2Dept = New System.Windows.Forms.Label()
        Me.lbContact2Email = New System.Windows.Forms.Label()
        Me.tbContact2Dept = New System.Windows.Forms.TextBox()
        Me.lbContact2Fax = New System.Windows.Forms.Label()
        Me.lbContact2Birthday = New System.Windows.Forms.Label()
        Me.tbContact2LastName = New System.Windows.Forms.TextBox()
        Me.tbContact2Birthday = New System.Windows.Forms.TextBox()
        Me.btnSendContact2Email = New System.Windows.Forms.Button()
        Me.tbContact2Title = New System.Windows.Forms.TextBox()
        Me.tbContact2Fax = New System.Windows.Forms.TextBox()
        Me.tbContact2Tel = New System.Windows.Forms.TextBox()
        Me.tbContact2Email = New System.Windows.Forms.TextBox()
        Me.tbContact2Mob = New System.Windows.Forms.TextBox()
        Me.lbErrContact2Tel = New System.Windows.Forms.Label()
        Me.lbErrContact2Fax = New System.Windows.Forms.Label()
        Me.lbErrContact2Mob = New System.Windows.Forms.Label()
        Me.lbErrContact2Email = New System.Windows.Forms.Label()
        Me.lbErrContact2Birthday = New System.Windows.Forms.Label()
        Me.tpOtherContacts = New System.Windows.Forms.TabPage()
        Me.llSecondaryContact4 = New System.Windows.Forms.LinkLabel()
        Me.lbContactOtherNotes = New System.Windows.Forms.Label()
        Me.llCompany4 = New System.Windows.Forms.LinkLabel()
        Me.llPrimaryContact4 = New System.Windows.Forms.LinkLabel()
        Me.btnDeleteOther = New System.Windows.Forms.Button()
        Me.tbContactOtherNotes = New System.Windows.Forms.TextBox()
        Me.lbContact5JobTitle = New System.Windows.Forms.Label()
        Me.btnAddOther = New System.Windows.Forms.Button()
        Me.tbContact5FirstName = New System.Windows.Forms.TextBox()
        Me.btnUpdateOther = New System.Windows.Forms.Button()
        Me.tbContact5JobTitle = New System.Windows.Forms.TextBox()
        Me.lbContact5LastName = New System.Windows.Forms.Label()
        Me.lbContact5Tel = New System.Windows.Forms.Label()
        Me.lbContact5Mob = New System.Windows.Forms.Label()
        Me.lbContact5FirstName = New System.Windows.Forms.Label()
        Me.lbContact5Email = New System.Windows.Forms.Label()
        Me.btnSendContact5Email = New System.Windows.Forms.Button()
        Me.tbContact5Tel = New System.Windows.Forms.TextBox()
        Me.tbContact5Email = New System.Windows.Forms.TextBox()
        Me.tbContact5LastName = New System.Windows.Forms.TextBox()
        Me.tbContact5Mob = New System.Windows.Forms.TextBox()
        Me.lbErrContact5Email = New System.Windows.Forms.Label()
        Me.lbErrContact5Tel = New System.Windows.Forms.Label()
        Me.lbErrContact5Mob = New System.Windows.Forms.Label()
        Me.lbContact4JobTitle = New System.Windows.Forms.Label()
        Me.tbContact4FirstName = New System.Windows.Forms.TextBox()
        Me.tbContact4JobTitle = New System.Windows.Forms.TextBox()
        Me.lbContact4LastName = New System.Windows.Forms.Label()
        Me.lbContact4Tel = New System.Windows.Forms.Label()
        Me.lbContact4Mob = New System.Windows.Forms.Label()
        Me.lbContact4FirstName = New System.Windows.Forms.Label()
        Me.lbContact4Email = New System.Windows.Forms.Label()
        Me.btnSendContact4Email = New System.Windows.Forms.Button()
        Me.tbContact4Tel = New System.Windows.Forms.TextBox()
        Me.tbContact4Email = New System.Windows.Forms.TextBox()
        Me.tbContact4LastName = New System.Windows.Forms.TextBox()
        Me.tbContact4Mob = New System.Windows.Forms.TextBox()
        Me.lbErrContact4Email = New System.Windows.Forms.Label()
        Me.lbErrContact4Tel = New System.Windows.Forms.Label()
        Me.lbErrContact4Mob = New System.Windows.Forms.Label()
        Me.lbContactOtherDetails = New System.Windows.Forms.Label()
        Me.lbContact3JobTitle = New System.Windows.Forms.Label()
        Me.tbContact3FirstName = New System.Windows.Forms.TextBox()
        Me.tbContact3JobTitle = New System.Windows.Forms.TextBox()
        Me.lbContact3LastName = New System.Windows.Forms.Label()
        Me.lbContact3Tel = New System.Windows.Forms.Label()
        Me.lbUpdateDetailsOther = New System.Windows.Forms.Label()
        Me.lbContact3Mob = New System.Windows.Forms.Label()
        Me.lbContact3FirstName = New System.Windows.Forms.Label()
        Me.lbContact3Email = New System.Windows.Forms.Label()
        Me.btnSendContact3Email = New System.Windows.Forms.Button()
        Me.tbContact3Tel = New System.Windows.Forms.TextBox()
        Me.tbContact3Email = New System.Windows.Forms.TextBox()
        Me.tbContact3LastName = New System.Windows.Forms.TextBox()
        Me.tbContact3Mob = New System.Windows.Forms.TextBox()
        Me.lbErrContact3Email = New System.Windows.Forms.Label()
        Me.lbErrContact3Tel = New System.Windows.Forms.Label()
        Me.lbErrContact3Mob = New System.Windows.Forms.Label()
        Me.pbHelp04 = New System.Windows.Forms.PictureBox()
        Me.tpPurchases = New System.Windows.Forms.TabPage()
        Me.btnPurchaseDel = New System.Windows.Forms.Button()
        Me.lbTotalPurchasedValue = New System.Windows.Forms.Label()
        Me.lbTotalPurchasedText = New System.Windows.Forms.Label()
        Me.lbPurchStatus = New System.Windows.Forms.Label()
        Me.llCompany6 = New System.Windows.Forms.LinkLabel()
        Me.llSecondaryContact6 = New System.Windows.Forms.LinkLabel()
        Me.llPrimaryContact6 = New System.Windows.Forms.LinkLabel()
        Me.btnPurchaseAdd = New System.Windows.Forms.Button()
        Me.pbHelp29 = New System.Windows.Forms.PictureBox()
        Me.lvPurchases = New System.Windows.Forms.ListView()
        Me.lbPurchaseDetails = New System.Windows.Forms.Label()
        Me.tpDocuments = New System.Windows.Forms.TabPage()
        Me.btnFileDel = New System.Windows.Forms.Button()
        Me.llCompany5 = New System.Windows.Forms.LinkLabel()
        Me.llSecondaryContact5 = New System.Windows.Forms.LinkLabel()
        Me.llPrimaryContact5 = New System.Windows.Forms.LinkLabel()
        Me.lbDocStatus = New System.Windows.Forms.Label()
        Me.btnView = New System.Windows.Forms.Button()
        Me.pbHelp05 = New System.Windows.Forms.PictureBox()
        Me.btnFileAdd = New System.Windows.Forms.Button()
        Me.lvDocuments = New System.Windows.Forms.ListView()
        Me.lbDocumentDetails = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.tcContacts.SuspendLayout()
        Me.tpCompany.SuspendLayout()
        CType(Me.pbHelp01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPrimaryContact.SuspendLayout()
        CType(Me.pbHelp02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSecondaryContact.SuspendLayout()
        CType(Me.pbHelp03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpOtherContacts.SuspendLayout()
        CType(Me.pbHelp04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPurchases.SuspendLayout()
        CType(Me.pbHelp29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDocuments.SuspendLayout()
        CType(Me.pbHelp05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExportLayout
        '
        Me.btnExportLayout.Location = New System.Drawing.Point(433, 444)
        Me.btnExportLayout.Name = "btnExportLayout"
        Me.btnExportLayout.Size = New System.Drawing.Size(110, 23)
        Me.btnExportLayout.TabIndex = 337
        Me.btnExportLayout.Text = "Export Layout"
        Me.btnExportLayout.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 493)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1236, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 339
        '
        'ssStatus
        '
        Me.ssStatus.AutoSize = False
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(300, 17)
        Me.ssStatus.Text = "ToolStripStatusLabel1"
        Me.ssStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tcContacts
        '
        Me.tcContacts.Controls.Add(Me.tpCompany)
        Me.tcContacts.Controls.Add(Me.tpPrimaryContact)
        Me.tcContacts.Controls.Add(Me.tpSecondaryContact)
        Me.tcContacts.Controls.Add(Me.tpOtherContacts)
        Me.tcContacts.Controls.Add(Me.tpPurchases)
        Me.tcContacts.Controls.Add(Me.tpDocuments)
        Me.tcContacts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcContacts.Location = New System.Drawing.Point(35, 30)
        Me.tcContacts.Name = "tcContacts"
        Me.tcContacts.SelectedIndex = 0
        Me.tcContacts.Size = New System.Drawing.Size(620, 382)
        Me.tcContacts.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tcContacts.TabIndex = 340
        '
        'tpCompany
        '
        Me.tpCompany.BackColor = System.Drawing.Color.White
        Me.tpCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpCompany.Controls.Add(Me.tbLastContactDate)
        Me.tpCompany.Controls.Add(Me.pbHelp01)
        Me.tpCompany.Controls.Add(Me.tbCompanyName)
        Me.tpCompany.Controls.Add(Me.llSecondaryContact1)
        Me.tpCompany.Controls.Add(Me.llCompany1)
        Me.tpCompany.Controls.Add(Me.llPrimaryContact1)
        Me.tpCompany.Controls.Add(Me.btnNewReferredBy)
        Me.tpCompany.Controls.Add(Me.cbCompanyReferredBy)
        Me.tpCompany.Controls.Add(Me.btnCompanyContacted)
        Me.tpCompany.Controls.Add(Me.lbUpdateDetailsCompany)
        Me.tpCompany.Controls.Add(Me.btnDeleteCompany)
        Me.tpCompany.Controls.Add(Me.btnNewBusinessType)
        Me.tpCompany.Controls.Add(Me.btnAddCompany)
        Me.tpCompany.Controls.Add(Me.cbCompanyBusinessType)
        Me.tpCompany.Controls.Add(Me.tbCompanyLastOrderDate)
        Me.tpCompany.Controls.Add(Me.btnUpdateCompany)
        Me.tpCompany.Controls.Add(Me.lbErrCompanyLastOrderDate)
        Me.tpCompany.Controls.Add(Me.lbErrCompanyWebsite)
        Me.tpCompany.Controls.Add(Me.lbTown)
        Me.tpCompany.Controls.Add(Me.lbCounty)
        Me.tpCompany.Controls.Add(Me.tbCompanyAccountNo)
        Me.tpCompany.Controls.Add(Me.lbAddress)
        Me.tpCompany.Controls.Add(Me.lbPostcode)
        Me.tpCompany.Controls.Add(Me.lbWebsite)
        Me.tpCompany.Controls.Add(Me.lbAccountNo)
        Me.tpCompany.Controls.Add(Me.lbCompanyName)
        Me.tpCompany.Controls.Add(Me.tbCompanyAddressLine1)
        Me.tpCompany.Controls.Add(Me.tbCompanyAddressLine2)
        Me.tpCompany.Controls.Add(Me.tbCompanyAddressLine3)
        Me.tpCompany.Controls.Add(Me.tbCompanyAddressLine4)
        Me.tpCompany.Controls.Add(Me.btnVisitWebsite)
        Me.tpCompany.Controls.Add(Me.tbCompanyTown)
        Me.tpCompany.Controls.Add(Me.tbCompanyCounty)
        Me.tpCompany.Controls.Add(Me.tbCompanyWebsite)
        Me.tpCompany.Controls.Add(Me.tbCompanyPostcode)
        Me.tpCompany.Controls.Add(Me.lbReferredBy)
        Me.tpCompany.Controls.Add(Me.lbLastContactDate)
        Me.tpCompany.Controls.Add(Me.lbBusinessDate)
        Me.tpCompany.Controls.Add(Me.lbLastOrderNo)
        Me.tpCompany.Controls.Add(Me.lbCompanyDetails)
        Me.tpCompany.Controls.Add(Me.tbContact1Title)
        Me.tpCompany.Controls.Add(Me.tbContact1Email)
        Me.tpCompany.Controls.Add(Me.btnSendContact1Email)
        Me.tpCompany.Controls.Add(Me.tbCompanyUser1)
        Me.tpCompany.Controls.Add(Me.lbContact1Email)
        Me.tpCompany.Controls.Add(Me.tbCompanyNotes)
        Me.tpCompany.Controls.Add(Me.tbContact1Fax)
        Me.tpCompany.Controls.Add(Me.tbContact1Mob)
        Me.tpCompany.Controls.Add(Me.lbContact1Fax)
        Me.tpCompany.Controls.Add(Me.lbContact1Mob)
        Me.tpCompany.Controls.Add(Me.tbContact1FirstName)
        Me.tpCompany.Controls.Add(Me.lbContact1LastName)
        Me.tpCompany.Controls.Add(Me.lbContact1FirstName)
        Me.tpCompany.Controls.Add(Me.tbContact1Tel)
        Me.tpCompany.Controls.Add(Me.lbContact1Title)
        Me.tpCompany.Controls.Add(Me.lbContact1Tel)
        Me.tpCompany.Controls.Add(Me.tbContact1LastName)
        Me.tpCompany.Controls.Add(Me.lbCompanyUser1)
        Me.tpCompany.Controls.Add(Me.lbCompanyNotes)
        Me.tpCompany.Controls.Add(Me.lbErrContact1Mob)
        Me.tpCompany.Controls.Add(Me.lbErrContact1Fax)
        Me.tpCompany.Controls.Add(Me.lbErrContact1Tel)
        Me.tpCompany.Controls.Add(Me.lbErrContact1Email)
        Me.tpCompany.Controls.Add(Me.lbErrCompanyUser1)
        Me.tpCompany.Location = New System.Drawing.Point(4, 22)
        Me.tpCompany.Name = "tpCompany"
        Me.tpCompany.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCompany.Size = New System.Drawing.Size(612, 356)
        Me.tpCompany.TabIndex = 2
        Me.tpCompany.Text = "Company"
        '
        'tbLastContactDate
        '
        Me.tbLastContactDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbLastContactDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbLastContactDate.ForeColor = System.Drawing.Color.Gray
        Me.tbLastContactDate.Location = New System.Drawing.Point(76, 262)
        Me.tbLastContactDate.Name = "tbLastContactDate"
        Me.tbLastContactDate.Size = New System.Drawing.Size(121, 20)
        Me.tbLastContactDate.TabIndex = 11
        Me.tbLastContactDate.TabStop = False
        '
        'pbHelp01
        '
        Me.pbHelp01.Image = My.Resources.Resources.help_16x16
        Me.pbHelp01.Location = New System.Drawing.Point(5, 5)
        Me.pbHelp01.Name = "pbHelp01"
        Me.pbHelp01.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp01.TabIndex = 332
        Me.pbHelp01.TabStop = False
        '
        'tbCompanyName
        '
        Me.tbCompanyName.Location = New System.Drawing.Point(76, 35)
        Me.tbCompanyName.MaxLength = 50
        Me.tbCompanyName.Name = "tbCompanyName"
        Me.tbCompanyName.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyName.TabIndex = 0
        '
        'llSecondaryContact1
        '
        Me.llSecondaryContact1.Location = New System.Drawing.Point(312, 19)
        Me.llSecondaryContact1.Name = "llSecondaryContact1"
        Me.llSecondaryContact1.Size = New System.Drawing.Size(300, 13)
        Me.llSecondaryContact1.TabIndex = 552
        Me.llSecondaryContact1.TabStop = True
        Me.llSecondaryContact1.Text = "Secondary Contact"
        Me.llSecondaryContact1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llSecondaryContact1.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llCompany1
        '
        Me.llCompany1.Location = New System.Drawing.Point(312, 34)
        Me.llCompany1.Name = "llCompany1"
        Me.llCompany1.Size = New System.Drawing.Size(300, 13)
        Me.llCompany1.TabIndex = 553
        Me.llCompany1.TabStop = True
        Me.llCompany1.Text = "Company"
        Me.llCompany1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llCompany1.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llPrimaryContact1
        '
        Me.llPrimaryContact1.Location = New System.Drawing.Point(312, 4)
        Me.llPrimaryContact1.Name = "llPrimaryContact1"
        Me.llPrimaryContact1.Size = New System.Drawing.Size(300, 13)
        Me.llPrimaryContact1.TabIndex = 551
        Me.llPrimaryContact1.TabStop = True
        Me.llPrimaryContact1.Text = "Primary Contact"
        Me.llPrimaryContact1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llPrimaryContact1.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'tbCompanyUser3
        '
        Me.tbCompanyUser3.Location = New System.Drawing.Point(280, 318)
        Me.tbCompanyUser3.MaxLength = 200
        Me.tbCompanyUser3.Name = "tbCompanyUser3"
        Me.tbCompanyUser3.Size = New System.Drawing.Size(184, 20)
        Me.tbCompanyUser3.TabIndex = 19
        '
        'tbCompanyUser2
        '
        Me.tbCompanyUser2.Location = New System.Drawing.Point(280, 296)
        Me.tbCompanyUser2.MaxLength = 200
        Me.tbCompanyUser2.Name = "tbCompanyUser2"
        Me.tbCompanyUser2.Size = New System.Drawing.Size(184, 20)
        Me.tbCompanyUser2.TabIndex = 18
        '
        'tbCompanyUser1
        '
        Me.tbCompanyUser1.Location = New System.Drawing.Point(389, 201)
        Me.tbCompanyUser1.MaxLength = 200
        Me.tbCompanyUser1.Name = "tbCompanyUser1"
        Me.tbCompanyUser1.Size = New System.Drawing.Size(184, 20)
        Me.tbCompanyUser1.TabIndex = 21
        '
        'btnNewReferredBy
        '
        Me.btnNewReferredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewReferredBy.ForeColor = System.Drawing.Color.Black
        Me.btnNewReferredBy.Location = New System.Drawing.Point(238, 306)
        Me.btnNewReferredBy.Name = "btnNewReferredBy"
        Me.btnNewReferredBy.Size = New System.Drawing.Size(40, 23)
        Me.btnNewReferredBy.TabIndex = 504
        Me.btnNewReferredBy.Text = "New"
        Me.btnNewReferredBy.UseVisualStyleBackColor = True
        '
        'tbCompanyNotes
        '
        Me.tbCompanyNotes.Location = New System.Drawing.Point(389, 221)
        Me.tbCompanyNotes.MaxLength = 255
        Me.tbCompanyNotes.Multiline = True
        Me.tbCompanyNotes.Name = "tbCompanyNotes"
        Me.tbCompanyNotes.Size = New System.Drawing.Size(211, 78)
        Me.tbCompanyNotes.TabIndex = 22
        '
        'cbCompanyReferredBy
        '
        Me.cbCompanyReferredBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCompanyReferredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCompanyReferredBy.FormattingEnabled = True
        Me.cbCompanyReferredBy.Location = New System.Drawing.Point(76, 307)
        Me.cbCompanyReferredBy.Name = "cbCompanyReferredBy"
        Me.cbCompanyReferredBy.Size = New System.Drawing.Size(156, 21)
        Me.cbCompanyReferredBy.TabIndex = 13
        '
        'btnCompanyContacted
        '
        Me.btnCompanyContacted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompanyContacted.ForeColor = System.Drawing.Color.Black
        Me.btnCompanyContacted.Location = New System.Drawing.Point(198, 262)
        Me.btnCompanyContacted.Name = "btnCompanyContacted"
        Me.btnCompanyContacted.Size = New System.Drawing.Size(80, 20)
        Me.btnCompanyContacted.TabIndex = 502
        Me.btnCompanyContacted.Text = "Contacted"
        Me.btnCompanyContacted.UseVisualStyleBackColor = True
        '
        'lbUpdateDetailsCompany
        '
        Me.lbUpdateDetailsCompany.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbUpdateDetailsCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUpdateDetailsCompany.ForeColor = System.Drawing.Color.Gray
        Me.lbUpdateDetailsCompany.Location = New System.Drawing.Point(3, 336)
        Me.lbUpdateDetailsCompany.Name = "lbUpdateDetailsCompany"
        Me.lbUpdateDetailsCompany.Size = New System.Drawing.Size(604, 15)
        Me.lbUpdateDetailsCompany.TabIndex = 310
        Me.lbUpdateDetailsCompany.Text = "Updated"
        Me.lbUpdateDetailsCompany.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDeleteCompany
        '
        Me.btnDeleteCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteCompany.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteCompany.Image = My.Resources.Resources.delete_16x16
        Me.btnDeleteCompany.Location = New System.Drawing.Point(529, 306)
        Me.btnDeleteCompany.Name = "btnDeleteCompany"
        Me.btnDeleteCompany.Size = New System.Drawing.Size(75, 25)
        Me.btnDeleteCompany.TabIndex = 423
        Me.btnDeleteCompany.Text = "Delete"
        Me.btnDeleteCompany.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDeleteCompany.UseVisualStyleBackColor = True
        '
        'btnNewBusinessType
        '
        Me.btnNewBusinessType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewBusinessType.ForeColor = System.Drawing.Color.Black
        Me.btnNewBusinessType.Location = New System.Drawing.Point(238, 282)
        Me.btnNewBusinessType.Name = "btnNewBusinessType"
        Me.btnNewBusinessType.Size = New System.Drawing.Size(40, 23)
        Me.btnNewBusinessType.TabIndex = 503
        Me.btnNewBusinessType.Text = "New"
        Me.btnNewBusinessType.UseVisualStyleBackColor = True
        '
        'btnAddCompany
        '
        Me.btnAddCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCompany.ForeColor = System.Drawing.Color.Black
        Me.btnAddCompany.Image = My.Resources.Resources.add_16x16
        Me.btnAddCompany.Location = New System.Drawing.Point(374, 306)
        Me.btnAddCompany.Name = "btnAddCompany"
        Me.btnAddCompany.Size = New System.Drawing.Size(75, 25)
        Me.btnAddCompany.TabIndex = 420
        Me.btnAddCompany.Text = " New"
        Me.btnAddCompany.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAddCompany.UseVisualStyleBackColor = True
        '
        'cbCompanyBusinessType
        '
        Me.cbCompanyBusinessType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCompanyBusinessType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCompanyBusinessType.FormattingEnabled = True
        Me.cbCompanyBusinessType.Location = New System.Drawing.Point(76, 283)
        Me.cbCompanyBusinessType.Name = "cbCompanyBusinessType"
        Me.cbCompanyBusinessType.Size = New System.Drawing.Size(156, 21)
        Me.cbCompanyBusinessType.TabIndex = 12
        '
        'tbCompanyLastOrderDate
        '
        Me.tbCompanyLastOrderDate.Location = New System.Drawing.Point(76, 241)
        Me.tbCompanyLastOrderDate.Name = "tbCompanyLastOrderDate"
        Me.tbCompanyLastOrderDate.Size = New System.Drawing.Size(121, 20)
        Me.tbCompanyLastOrderDate.TabIndex = 10
        '
        'btnUpdateCompany
        '
        Me.btnUpdateCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateCompany.ForeColor = System.Drawing.Color.Black
        Me.btnUpdateCompany.Image = My.Resources.Resources.ok_16x16
        Me.btnUpdateCompany.Location = New System.Drawing.Point(451, 306)
        Me.btnUpdateCompany.Name = "btnUpdateCompany"
        Me.btnUpdateCompany.Size = New System.Drawing.Size(75, 25)
        Me.btnUpdateCompany.TabIndex = 421
        Me.btnUpdateCompany.Text = "Update"
        Me.btnUpdateCompany.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnUpdateCompany.UseVisualStyleBackColor = True
        '
        'lbErrCompanyLastOrderDate
        '
        Me.lbErrCompanyLastOrderDate.AutoSize = True
        Me.lbErrCompanyLastOrderDate.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCompanyLastOrderDate.ForeColor = System.Drawing.Color.Red
        Me.lbErrCompanyLastOrderDate.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCompanyLastOrderDate.Location = New System.Drawing.Point(194, 243)
        Me.lbErrCompanyLastOrderDate.Name = "lbErrCompanyLastOrderDate"
        Me.lbErrCompanyLastOrderDate.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCompanyLastOrderDate.TabIndex = 306
        Me.lbErrCompanyLastOrderDate.Text = "*"
        '
        'lbErrCompanyWebsite
        '
        Me.lbErrCompanyWebsite.AutoSize = True
        Me.lbErrCompanyWebsite.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCompanyWebsite.ForeColor = System.Drawing.Color.Red
        Me.lbErrCompanyWebsite.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCompanyWebsite.Location = New System.Drawing.Point(239, 223)
        Me.lbErrCompanyWebsite.Name = "lbErrCompanyWebsite"
        Me.lbErrCompanyWebsite.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCompanyWebsite.TabIndex = 278
        Me.lbErrCompanyWebsite.Text = "*"
        '
        'lbErrCompanyEmail
        '
        Me.lbErrCompanyEmail.AutoSize = True
        Me.lbErrCompanyEmail.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCompanyEmail.ForeColor = System.Drawing.Color.Red
        Me.lbErrCompanyEmail.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCompanyEmail.Location = New System.Drawing.Point(214, 162)
        Me.lbErrCompanyEmail.Name = "lbErrCompanyEmail"
        Me.lbErrCompanyEmail.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCompanyEmail.TabIndex = 279
        Me.lbErrCompanyEmail.Text = "*"
        '
        'lbTown
        '
        Me.lbTown.AutoSize = True
        Me.lbTown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTown.ForeColor = System.Drawing.Color.Black
        Me.lbTown.Location = New System.Drawing.Point(42, 145)
        Me.lbTown.Name = "lbTown"
        Me.lbTown.Size = New System.Drawing.Size(34, 13)
        Me.lbTown.TabIndex = 220
        Me.lbTown.Text = "Town"
        '
        'lbCounty
        '
        Me.lbCounty.AutoSize = True
        Me.lbCounty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCounty.ForeColor = System.Drawing.Color.Black
        Me.lbCounty.Location = New System.Drawing.Point(36, 165)
        Me.lbCounty.Name = "lbCounty"
        Me.lbCounty.Size = New System.Drawing.Size(40, 13)
        Me.lbCounty.TabIndex = 221
        Me.lbCounty.Text = "County"
        '
        'tbCompanyAccountNo
        '
        Me.tbCompanyAccountNo.Location = New System.Drawing.Point(76, 201)
        Me.tbCompanyAccountNo.MaxLength = 25
        Me.tbCompanyAccountNo.Name = "tbCompanyAccountNo"
        Me.tbCompanyAccountNo.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyAccountNo.TabIndex = 8
        '
        'lbAddress
        '
        Me.lbAddress.AutoSize = True
        Me.lbAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAddress.ForeColor = System.Drawing.Color.Black
        Me.lbAddress.Location = New System.Drawing.Point(31, 65)
        Me.lbAddress.Name = "lbAddress"
        Me.lbAddress.Size = New System.Drawing.Size(45, 13)
        Me.lbAddress.TabIndex = 219
        Me.lbAddress.Text = "Address"
        '
        'lbPostcode
        '
        Me.lbPostcode.AutoSize = True
        Me.lbPostcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPostcode.ForeColor = System.Drawing.Color.Black
        Me.lbPostcode.Location = New System.Drawing.Point(24, 185)
        Me.lbPostcode.Name = "lbPostcode"
        Me.lbPostcode.Size = New System.Drawing.Size(52, 13)
        Me.lbPostcode.TabIndex = 222
        Me.lbPostcode.Text = "Postcode"
        '
        'lbTel
        '
        Me.lbTel.AutoSize = True
        Me.lbTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTel.ForeColor = System.Drawing.Color.Black
        Me.lbTel.Location = New System.Drawing.Point(29, 90)
        Me.lbTel.Name = "lbTel"
        Me.lbTel.Size = New System.Drawing.Size(22, 13)
        Me.lbTel.TabIndex = 223
        Me.lbTel.Text = "Tel"
        '
        'lbWebsite
        '
        Me.lbWebsite.AutoSize = True
        Me.lbWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWebsite.ForeColor = System.Drawing.Color.Black
        Me.lbWebsite.Location = New System.Drawing.Point(30, 225)
        Me.lbWebsite.Name = "lbWebsite"
        Me.lbWebsite.Size = New System.Drawing.Size(46, 13)
        Me.lbWebsite.TabIndex = 224
        Me.lbWebsite.Text = "Website"
        '
        'lbAccountNo
        '
        Me.lbAccountNo.AutoSize = True
        Me.lbAccountNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccountNo.ForeColor = System.Drawing.Color.Black
        Me.lbAccountNo.Location = New System.Drawing.Point(31, 205)
        Me.lbAccountNo.Name = "lbAccountNo"
        Me.lbAccountNo.Size = New System.Drawing.Size(45, 13)
        Me.lbAccountNo.TabIndex = 269
        Me.lbAccountNo.Text = "Acc/No"
        '
        'lbFax
        '
        Me.lbFax.AutoSize = True
        Me.lbFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFax.ForeColor = System.Drawing.Color.Black
        Me.lbFax.Location = New System.Drawing.Point(27, 110)
        Me.lbFax.Name = "lbFax"
        Me.lbFax.Size = New System.Drawing.Size(24, 13)
        Me.lbFax.TabIndex = 227
        Me.lbFax.Text = "Fax"
        '
        'lbErrCompanyTel
        '
        Me.lbErrCompanyTel.AutoSize = True
        Me.lbErrCompanyTel.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCompanyTel.ForeColor = System.Drawing.Color.Red
        Me.lbErrCompanyTel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCompanyTel.Location = New System.Drawing.Point(276, 89)
        Me.lbErrCompanyTel.Name = "lbErrCompanyTel"
        Me.lbErrCompanyTel.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCompanyTel.TabIndex = 276
        Me.lbErrCompanyTel.Text = "*"
        '
        'lbErrCompanyFax
        '
        Me.lbErrCompanyFax.AutoSize = True
        Me.lbErrCompanyFax.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCompanyFax.ForeColor = System.Drawing.Color.Red
        Me.lbErrCompanyFax.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCompanyFax.Location = New System.Drawing.Point(276, 108)
        Me.lbErrCompanyFax.Name = "lbErrCompanyFax"
        Me.lbErrCompanyFax.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCompanyFax.TabIndex = 277
        Me.lbErrCompanyFax.Text = "*"
        '
        'lbCompanyName
        '
        Me.lbCompanyName.AutoSize = True
        Me.lbCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCompanyName.ForeColor = System.Drawing.Color.Black
        Me.lbCompanyName.Location = New System.Drawing.Point(41, 38)
        Me.lbCompanyName.Name = "lbCompanyName"
        Me.lbCompanyName.Size = New System.Drawing.Size(35, 13)
        Me.lbCompanyName.TabIndex = 255
        Me.lbCompanyName.Text = "Name"
        '
        'lbEmail
        '
        Me.lbEmail.AutoSize = True
        Me.lbEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEmail.ForeColor = System.Drawing.Color.Black
        Me.lbEmail.Location = New System.Drawing.Point(19, 163)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(32, 13)
        Me.lbEmail.TabIndex = 256
        Me.lbEmail.Text = "Email"
        '
        'tbCompanyAddressLine1
        '
        Me.tbCompanyAddressLine1.Location = New System.Drawing.Point(76, 61)
        Me.tbCompanyAddressLine1.MaxLength = 50
        Me.tbCompanyAddressLine1.Name = "tbCompanyAddressLine1"
        Me.tbCompanyAddressLine1.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyAddressLine1.TabIndex = 1
        '
        'tbCompanyAddressLine2
        '
        Me.tbCompanyAddressLine2.Location = New System.Drawing.Point(76, 81)
        Me.tbCompanyAddressLine2.MaxLength = 50
        Me.tbCompanyAddressLine2.Name = "tbCompanyAddressLine2"
        Me.tbCompanyAddressLine2.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyAddressLine2.TabIndex = 2
        '
        'tbCompanyAddressLine3
        '
        Me.tbCompanyAddressLine3.Location = New System.Drawing.Point(76, 101)
        Me.tbCompanyAddressLine3.MaxLength = 50
        Me.tbCompanyAddressLine3.Name = "tbCompanyAddressLine3"
        Me.tbCompanyAddressLine3.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyAddressLine3.TabIndex = 3
        '
        'btnSendCompanyEmail
        '
        Me.btnSendCompanyEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendCompanyEmail.ForeColor = System.Drawing.Color.Black
        Me.btnSendCompanyEmail.Location = New System.Drawing.Point(240, 160)
        Me.btnSendCompanyEmail.Name = "btnSendCompanyEmail"
        Me.btnSendCompanyEmail.Size = New System.Drawing.Size(55, 20)
        Me.btnSendCompanyEmail.TabIndex = 501
        Me.btnSendCompanyEmail.Text = "Send"
        Me.btnSendCompanyEmail.UseVisualStyleBackColor = True
        '
        'tbCompanyAddressLine4
        '
        Me.tbCompanyAddressLine4.Location = New System.Drawing.Point(76, 121)
        Me.tbCompanyAddressLine4.MaxLength = 50
        Me.tbCompanyAddressLine4.Name = "tbCompanyAddressLine4"
        Me.tbCompanyAddressLine4.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyAddressLine4.TabIndex = 4
        '
        'btnVisitWebsite
        '
        Me.btnVisitWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisitWebsite.ForeColor = System.Drawing.Color.Black
        Me.btnVisitWebsite.Location = New System.Drawing.Point(265, 221)
        Me.btnVisitWebsite.Name = "btnVisitWebsite"
        Me.btnVisitWebsite.Size = New System.Drawing.Size(38, 20)
        Me.btnVisitWebsite.TabIndex = 500
        Me.btnVisitWebsite.Text = "Visit"
        Me.btnVisitWebsite.UseVisualStyleBackColor = True
        '
        'tbCompanyTown
        '
        Me.tbCompanyTown.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tbCompanyTown.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tbCompanyTown.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCompanyTown.Location = New System.Drawing.Point(76, 141)
        Me.tbCompanyTown.MaxLength = 50
        Me.tbCompanyTown.Name = "tbCompanyTown"
        Me.tbCompanyTown.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyTown.TabIndex = 5
        '
        'tbCompanyEmail
        '
        Me.tbCompanyEmail.Location = New System.Drawing.Point(51, 160)
        Me.tbCompanyEmail.MaxLength = 50
        Me.tbCompanyEmail.Name = "tbCompanyEmail"
        Me.tbCompanyEmail.Size = New System.Drawing.Size(171, 20)
        Me.tbCompanyEmail.TabIndex = 12
        '
        'tbCompanyCounty
        '
        Me.tbCompanyCounty.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tbCompanyCounty.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tbCompanyCounty.Location = New System.Drawing.Point(76, 161)
        Me.tbCompanyCounty.MaxLength = 50
        Me.tbCompanyCounty.Name = "tbCompanyCounty"
        Me.tbCompanyCounty.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyCounty.TabIndex = 6
        '
        'tbCompanyWebsite
        '
        Me.tbCompanyWebsite.Location = New System.Drawing.Point(76, 221)
        Me.tbCompanyWebsite.MaxLength = 50
        Me.tbCompanyWebsite.Name = "tbCompanyWebsite"
        Me.tbCompanyWebsite.Size = New System.Drawing.Size(171, 20)
        Me.tbCompanyWebsite.TabIndex = 9
        '
        'tbCompanyPostcode
        '
        Me.tbCompanyPostcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCompanyPostcode.Location = New System.Drawing.Point(76, 181)
        Me.tbCompanyPostcode.MaxLength = 8
        Me.tbCompanyPostcode.Name = "tbCompanyPostcode"
        Me.tbCompanyPostcode.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyPostcode.TabIndex = 7
        '
        'tbCompanyFax
        '
        Me.tbCompanyFax.Location = New System.Drawing.Point(51, 106)
        Me.tbCompanyFax.MaxLength = 15
        Me.tbCompanyFax.Name = "tbCompanyFax"
        Me.tbCompanyFax.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyFax.TabIndex = 10
        '
        'tbCompanyTel
        '
        Me.tbCompanyTel.Location = New System.Drawing.Point(51, 86)
        Me.tbCompanyTel.MaxLength = 15
        Me.tbCompanyTel.Name = "tbCompanyTel"
        Me.tbCompanyTel.Size = New System.Drawing.Size(227, 20)
        Me.tbCompanyTel.TabIndex = 9
        '
        'lbCompanyUser3
        '
        Me.lbCompanyUser3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCompanyUser3.ForeColor = System.Drawing.Color.Black
        Me.lbCompanyUser3.Location = New System.Drawing.Point(175, 321)
        Me.lbCompanyUser3.Name = "lbCompanyUser3"
        Me.lbCompanyUser3.Size = New System.Drawing.Size(106, 13)
        Me.lbCompanyUser3.TabIndex = 326
        Me.lbCompanyUser3.Text = "User 3"
        Me.lbCompanyUser3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCompanyUser2
        '
        Me.lbCompanyUser2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCompanyUser2.ForeColor = System.Drawing.Color.Black
        Me.lbCompanyUser2.Location = New System.Drawing.Point(175, 299)
        Me.lbCompanyUser2.Name = "lbCompanyUser2"
        Me.lbCompanyUser2.Size = New System.Drawing.Size(106, 13)
        Me.lbCompanyUser2.TabIndex = 324
        Me.lbCompanyUser2.Text = "User 2"
        Me.lbCompanyUser2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCompanyUser1
        '
        Me.lbCompanyUser1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCompanyUser1.ForeColor = System.Drawing.Color.Black
        Me.lbCompanyUser1.Location = New System.Drawing.Point(284, 204)
        Me.lbCompanyUser1.Name = "lbCompanyUser1"
        Me.lbCompanyUser1.Size = New System.Drawing.Size(106, 13)
        Me.lbCompanyUser1.TabIndex = 322
        Me.lbCompanyUser1.Text = "User 1"
        Me.lbCompanyUser1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCompanyNotes
        '
        Me.lbCompanyNotes.AutoSize = True
        Me.lbCompanyNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCompanyNotes.ForeColor = System.Drawing.Color.Black
        Me.lbCompanyNotes.Location = New System.Drawing.Point(355, 221)
        Me.lbCompanyNotes.Name = "lbCompanyNotes"
        Me.lbCompanyNotes.Size = New System.Drawing.Size(35, 13)
        Me.lbCompanyNotes.TabIndex = 320
        Me.lbCompanyNotes.Text = "Notes"
        '
        'lbReferredBy
        '
        Me.lbReferredBy.AutoSize = True
        Me.lbReferredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReferredBy.ForeColor = System.Drawing.Color.Black
        Me.lbReferredBy.Location = New System.Drawing.Point(14, 310)
        Me.lbReferredBy.Name = "lbReferredBy"
        Me.lbReferredBy.Size = New System.Drawing.Size(63, 13)
        Me.lbReferredBy.TabIndex = 316
        Me.lbReferredBy.Text = "Referred By"
        '
        'lbLastContactDate
        '
        Me.lbLastContactDate.AutoSize = True
        Me.lbLastContactDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLastContactDate.ForeColor = System.Drawing.Color.Black
        Me.lbLastContactDate.Location = New System.Drawing.Point(9, 266)
        Me.lbLastContactDate.Name = "lbLastContactDate"
        Me.lbLastContactDate.Size = New System.Drawing.Size(67, 13)
        Me.lbLastContactDate.TabIndex = 311
        Me.lbLastContactDate.Text = "Last Contact"
        '
        'lbBusinessDate
        '
        Me.lbBusinessDate.AutoSize = True
        Me.lbBusinessDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBusinessDate.ForeColor = System.Drawing.Color.Black
        Me.lbBusinessDate.Location = New System.Drawing.Point(1, 286)
        Me.lbBusinessDate.Name = "lbBusinessDate"
        Me.lbBusinessDate.Size = New System.Drawing.Size(76, 13)
        Me.lbBusinessDate.TabIndex = 307
        Me.lbBusinessDate.Text = "Business Type"
        '
        'lbLastOrderNo
        '
        Me.lbLastOrderNo.AutoSize = True
        Me.lbLastOrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLastOrderNo.ForeColor = System.Drawing.Color.Black
        Me.lbLastOrderNo.Location = New System.Drawing.Point(20, 245)
        Me.lbLastOrderNo.Name = "lbLastOrderNo"
        Me.lbLastOrderNo.Size = New System.Drawing.Size(56, 13)
        Me.lbLastOrderNo.TabIndex = 304
        Me.lbLastOrderNo.Text = "Last Order"
        '
        'lbErrCompanyUser3
        '
        Me.lbErrCompanyUser3.AutoSize = True
        Me.lbErrCompanyUser3.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCompanyUser3.ForeColor = System.Drawing.Color.Red
        Me.lbErrCompanyUser3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCompanyUser3.Location = New System.Drawing.Point(461, 321)
        Me.lbErrCompanyUser3.Name = "lbErrCompanyUser3"
        Me.lbErrCompanyUser3.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCompanyUser3.TabIndex = 329
        Me.lbErrCompanyUser3.Text = "*"
        '
        'lbErrCompanyUser2
        '
        Me.lbErrCompanyUser2.AutoSize = True
        Me.lbErrCompanyUser2.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCompanyUser2.ForeColor = System.Drawing.Color.Red
        Me.lbErrCompanyUser2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCompanyUser2.Location = New System.Drawing.Point(461, 298)
        Me.lbErrCompanyUser2.Name = "lbErrCompanyUser2"
        Me.lbErrCompanyUser2.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCompanyUser2.TabIndex = 328
        Me.lbErrCompanyUser2.Text = "*"
        '
        'lbErrCompanyUser1
        '
        Me.lbErrCompanyUser1.AutoSize = True
        Me.lbErrCompanyUser1.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrCompanyUser1.ForeColor = System.Drawing.Color.Red
        Me.lbErrCompanyUser1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrCompanyUser1.Location = New System.Drawing.Point(570, 203)
        Me.lbErrCompanyUser1.Name = "lbErrCompanyUser1"
        Me.lbErrCompanyUser1.Size = New System.Drawing.Size(20, 20)
        Me.lbErrCompanyUser1.TabIndex = 327
        Me.lbErrCompanyUser1.Text = "*"
        '
        'lbCompanyDetails
        '
        Me.lbCompanyDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCompanyDetails.ForeColor = System.Drawing.Color.Black
        Me.lbCompanyDetails.Location = New System.Drawing.Point(25, 10)
        Me.lbCompanyDetails.Name = "lbCompanyDetails"
        Me.lbCompanyDetails.Size = New System.Drawing.Size(270, 13)
        Me.lbCompanyDetails.TabIndex = 218
        Me.lbCompanyDetails.Text = "Company Details"
        Me.lbCompanyDetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpPrimaryContact
        '
        Me.tpPrimaryContact.BackColor = System.Drawing.Color.White
        Me.tpPrimaryContact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPrimaryContact.Controls.Add(Me.llPrimaryContact2)
        Me.tpPrimaryContact.Controls.Add(Me.llSecondaryContact2)
        Me.tpPrimaryContact.Controls.Add(Me.btnDeleteContact1)
        Me.tpPrimaryContact.Controls.Add(Me.tbCompanyUser3)
        Me.tpPrimaryContact.Controls.Add(Me.lbErrContact1Birthday)
        Me.tpPrimaryContact.Controls.Add(Me.tbCompanyUser2)
        Me.tpPrimaryContact.Controls.Add(Me.lbErrCompanyUser2)
        Me.tpPrimaryContact.Controls.Add(Me.tbCompanyTel)
        Me.tpPrimaryContact.Controls.Add(Me.lbErrCompanyUser3)
        Me.tpPrimaryContact.Controls.Add(Me.tbCompanyFax)
        Me.tpPrimaryContact.Controls.Add(Me.lbCompanyUser2)
        Me.tpPrimaryContact.Controls.Add(Me.btnAddContact1)
        Me.tpPrimaryContact.Controls.Add(Me.lbCompanyUser3)
        Me.tpPrimaryContact.Controls.Add(Me.lbContact1Birthday)
        Me.tpPrimaryContact.Controls.Add(Me.lbErrCompanyFax)
        Me.tpPrimaryContact.Controls.Add(Me.tbContact1Birthday)
        Me.tpPrimaryContact.Controls.Add(Me.llCompany2)
        Me.tpPrimaryContact.Controls.Add(Me.lbErrCompanyTel)
        Me.tpPrimaryContact.Controls.Add(Me.btnUpdateContact1)
        Me.tpPrimaryContact.Controls.Add(Me.lbFax)
        Me.tpPrimaryContact.Controls.Add(Me.lbUpdateDetailsContact1)
        Me.tpPrimaryContact.Controls.Add(Me.lbTel)
        Me.tpPrimaryContact.Controls.Add(Me.lbContact1JobTitle)
        Me.tpPrimaryContact.Controls.Add(Me.tbCompanyEmail)
        Me.tpPrimaryContact.Controls.Add(Me.tbContact1JobTitle)
        Me.tpPrimaryContact.Controls.Add(Me.btnSendCompanyEmail)
        Me.tpPrimaryContact.Controls.Add(Me.lbContact1Notes)
        Me.tpPrimaryContact.Controls.Add(Me.lbEmail)
        Me.tpPrimaryContact.Controls.Add(Me.tbContact1Notes)
        Me.tpPrimaryContact.Controls.Add(Me.lbErrCompanyEmail)
        Me.tpPrimaryContact.Controls.Add(Me.lbContact1Manager)
        Me.tpPrimaryContact.Controls.Add(Me.tbContact1Manager)
        Me.tpPrimaryContact.Controls.Add(Me.lbContact1Spouse)
        Me.tpPrimaryContact.Controls.Add(Me.tbContact1Spouse)
        Me.tpPrimaryContact.Controls.Add(Me.lbContact1Dept)
        Me.tpPrimaryContact.Controls.Add(Me.tbContact1Dept)
        Me.tpPrimaryContact.Controls.Add(Me.lbContact1Details)
        Me.tpPrimaryContact.Controls.Add(Me.pbHelp02)
        Me.tpPrimaryContact.Location = New System.Drawing.Point(4, 22)
        Me.tpPrimaryContact.Name = "tpPrimaryContact"
        Me.tpPrimaryContact.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPrimaryContact.Size = New System.Drawing.Size(612, 356)
        Me.tpPrimaryContact.TabIndex = 0
        Me.tpPrimaryContact.Text = "Primary Contact"
        '
        'llPrimaryContact2
        '
        Me.llPrimaryContact2.Location = New System.Drawing.Point(312, 34)
        Me.llPrimaryContact2.Name = "llPrimaryContact2"
        Me.llPrimaryContact2.Size = New System.Drawing.Size(300, 13)
        Me.llPrimaryContact2.TabIndex = 553
        Me.llPrimaryContact2.TabStop = True
        Me.llPrimaryContact2.Text = "Primary Contact"
        Me.llPrimaryContact2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llPrimaryContact2.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llSecondaryContact2
        '
        Me.llSecondaryContact2.Location = New System.Drawing.Point(312, 19)
        Me.llSecondaryContact2.Name = "llSecondaryContact2"
        Me.llSecondaryContact2.Size = New System.Drawing.Size(300, 13)
        Me.llSecondaryContact2.TabIndex = 552
        Me.llSecondaryContact2.TabStop = True
        Me.llSecondaryContact2.Text = "Secondary Contact"
        Me.llSecondaryContact2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llSecondaryContact2.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'btnDeleteContact1
        '
        Me.btnDeleteContact1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteContact1.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteContact1.Location = New System.Drawing.Point(450, 267)
        Me.btnDeleteContact1.Name = "btnDeleteContact1"
        Me.btnDeleteContact1.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteContact1.TabIndex = 422
        Me.btnDeleteContact1.Text = "Delete"
        Me.btnDeleteContact1.UseVisualStyleBackColor = True
        '
        'btnAddContact1
        '
        Me.btnAddContact1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddContact1.ForeColor = System.Drawing.Color.Black
        Me.btnAddContact1.Location = New System.Drawing.Point(288, 267)
        Me.btnAddContact1.Name = "btnAddContact1"
        Me.btnAddContact1.Size = New System.Drawing.Size(75, 23)
        Me.btnAddContact1.TabIndex = 420
        Me.btnAddContact1.Text = "Add"
        Me.btnAddContact1.UseVisualStyleBackColor = True
        '
        'llCompany2
        '
        Me.llCompany2.Location = New System.Drawing.Point(312, 4)
        Me.llCompany2.Name = "llCompany2"
        Me.llCompany2.Size = New System.Drawing.Size(300, 13)
        Me.llCompany2.TabIndex = 551
        Me.llCompany2.TabStop = True
        Me.llCompany2.Text = "Company"
        Me.llCompany2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llCompany2.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'btnUpdateContact1
        '
        Me.btnUpdateContact1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateContact1.ForeColor = System.Drawing.Color.Black
        Me.btnUpdateContact1.Location = New System.Drawing.Point(369, 267)
        Me.btnUpdateContact1.Name = "btnUpdateContact1"
        Me.btnUpdateContact1.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdateContact1.TabIndex = 421
        Me.btnUpdateContact1.Text = "Update"
        Me.btnUpdateContact1.UseVisualStyleBackColor = True
        '
        'lbUpdateDetailsContact1
        '
        Me.lbUpdateDetailsContact1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbUpdateDetailsContact1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUpdateDetailsContact1.ForeColor = System.Drawing.Color.Gray
        Me.lbUpdateDetailsContact1.Location = New System.Drawing.Point(3, 336)
        Me.lbUpdateDetailsContact1.Name = "lbUpdateDetailsContact1"
        Me.lbUpdateDetailsContact1.Size = New System.Drawing.Size(604, 15)
        Me.lbUpdateDetailsContact1.TabIndex = 311
        Me.lbUpdateDetailsContact1.Text = "Label37"
        Me.lbUpdateDetailsContact1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbContact1JobTitle
        '
        Me.lbContact1JobTitle.AutoSize = True
        Me.lbContact1JobTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1JobTitle.ForeColor = System.Drawing.Color.Black
        Me.lbContact1JobTitle.Location = New System.Drawing.Point(18, 244)
        Me.lbContact1JobTitle.Name = "lbContact1JobTitle"
        Me.lbContact1JobTitle.Size = New System.Drawing.Size(47, 13)
        Me.lbContact1JobTitle.TabIndex = 320
        Me.lbContact1JobTitle.Text = "Job Title"
        '
        'tbContact1JobTitle
        '
        Me.tbContact1JobTitle.Location = New System.Drawing.Point(65, 241)
        Me.tbContact1JobTitle.MaxLength = 50
        Me.tbContact1JobTitle.Name = "tbContact1JobTitle"
        Me.tbContact1JobTitle.Size = New System.Drawing.Size(142, 20)
        Me.tbContact1JobTitle.TabIndex = 9
        '
        'lbContact1Notes
        '
        Me.lbContact1Notes.AutoSize = True
        Me.lbContact1Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Notes.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Notes.Location = New System.Drawing.Point(312, 69)
        Me.lbContact1Notes.Name = "lbContact1Notes"
        Me.lbContact1Notes.Size = New System.Drawing.Size(35, 13)
        Me.lbContact1Notes.TabIndex = 318
        Me.lbContact1Notes.Text = "Notes"
        '
        'tbContact1Notes
        '
        Me.tbContact1Notes.Location = New System.Drawing.Point(347, 66)
        Me.tbContact1Notes.MaxLength = 255
        Me.tbContact1Notes.Multiline = True
        Me.tbContact1Notes.Name = "tbContact1Notes"
        Me.tbContact1Notes.Size = New System.Drawing.Size(241, 191)
        Me.tbContact1Notes.TabIndex = 12
        '
        'lbContact1Manager
        '
        Me.lbContact1Manager.AutoSize = True
        Me.lbContact1Manager.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Manager.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Manager.Location = New System.Drawing.Point(16, 284)
        Me.lbContact1Manager.Name = "lbContact1Manager"
        Me.lbContact1Manager.Size = New System.Drawing.Size(49, 13)
        Me.lbContact1Manager.TabIndex = 316
        Me.lbContact1Manager.Text = "Manager"
        '
        'tbContact1Manager
        '
        Me.tbContact1Manager.Location = New System.Drawing.Point(65, 281)
        Me.tbContact1Manager.MaxLength = 50
        Me.tbContact1Manager.Name = "tbContact1Manager"
        Me.tbContact1Manager.Size = New System.Drawing.Size(142, 20)
        Me.tbContact1Manager.TabIndex = 11
        '
        'lbContact1Spouse
        '
        Me.lbContact1Spouse.AutoSize = True
        Me.lbContact1Spouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Spouse.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Spouse.Location = New System.Drawing.Point(22, 209)
        Me.lbContact1Spouse.Name = "lbContact1Spouse"
        Me.lbContact1Spouse.Size = New System.Drawing.Size(43, 13)
        Me.lbContact1Spouse.TabIndex = 314
        Me.lbContact1Spouse.Text = "Spouse"
        '
        'tbContact1Spouse
        '
        Me.tbContact1Spouse.Location = New System.Drawing.Point(65, 206)
        Me.tbContact1Spouse.MaxLength = 50
        Me.tbContact1Spouse.Name = "tbContact1Spouse"
        Me.tbContact1Spouse.Size = New System.Drawing.Size(142, 20)
        Me.tbContact1Spouse.TabIndex = 8
        '
        'lbContact1Dept
        '
        Me.lbContact1Dept.AutoSize = True
        Me.lbContact1Dept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Dept.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Dept.Location = New System.Drawing.Point(35, 264)
        Me.lbContact1Dept.Name = "lbContact1Dept"
        Me.lbContact1Dept.Size = New System.Drawing.Size(30, 13)
        Me.lbContact1Dept.TabIndex = 312
        Me.lbContact1Dept.Text = "Dept"
        '
        'tbContact1Dept
        '
        Me.tbContact1Dept.Location = New System.Drawing.Point(65, 261)
        Me.tbContact1Dept.MaxLength = 50
        Me.tbContact1Dept.Name = "tbContact1Dept"
        Me.tbContact1Dept.Size = New System.Drawing.Size(142, 20)
        Me.tbContact1Dept.TabIndex = 10
        '
        'lbContact1Birthday
        '
        Me.lbContact1Birthday.AutoSize = True
        Me.lbContact1Birthday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Birthday.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Birthday.Location = New System.Drawing.Point(47, 37)
        Me.lbContact1Birthday.Name = "lbContact1Birthday"
        Me.lbContact1Birthday.Size = New System.Drawing.Size(45, 13)
        Me.lbContact1Birthday.TabIndex = 309
        Me.lbContact1Birthday.Text = "Birthday"
        '
        'tbContact1Birthday
        '
        Me.tbContact1Birthday.Location = New System.Drawing.Point(92, 34)
        Me.tbContact1Birthday.MaxLength = 50
        Me.tbContact1Birthday.Name = "tbContact1Birthday"
        Me.tbContact1Birthday.Size = New System.Drawing.Size(142, 20)
        Me.tbContact1Birthday.TabIndex = 7
        '
        'tbContact1FirstName
        '
        Me.tbContact1FirstName.Location = New System.Drawing.Point(389, 70)
        Me.tbContact1FirstName.MaxLength = 50
        Me.tbContact1FirstName.Name = "tbContact1FirstName"
        Me.tbContact1FirstName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact1FirstName.TabIndex = 15
        '
        'lbContact1LastName
        '
        Me.lbContact1LastName.AutoSize = True
        Me.lbContact1LastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1LastName.ForeColor = System.Drawing.Color.Black
        Me.lbContact1LastName.Location = New System.Drawing.Point(331, 93)
        Me.lbContact1LastName.Name = "lbContact1LastName"
        Me.lbContact1LastName.Size = New System.Drawing.Size(58, 13)
        Me.lbContact1LastName.TabIndex = 248
        Me.lbContact1LastName.Text = "Last Name"
        '
        'lbContact1FirstName
        '
        Me.lbContact1FirstName.AutoSize = True
        Me.lbContact1FirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1FirstName.ForeColor = System.Drawing.Color.Black
        Me.lbContact1FirstName.Location = New System.Drawing.Point(332, 73)
        Me.lbContact1FirstName.Name = "lbContact1FirstName"
        Me.lbContact1FirstName.Size = New System.Drawing.Size(57, 13)
        Me.lbContact1FirstName.TabIndex = 249
        Me.lbContact1FirstName.Text = "First Name"
        '
        'lbContact1Title
        '
        Me.lbContact1Title.AutoSize = True
        Me.lbContact1Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Title.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Title.Location = New System.Drawing.Point(362, 53)
        Me.lbContact1Title.Name = "lbContact1Title"
        Me.lbContact1Title.Size = New System.Drawing.Size(27, 13)
        Me.lbContact1Title.TabIndex = 0
        Me.lbContact1Title.Text = "Title"
        '
        'lbContact1Tel
        '
        Me.lbContact1Tel.AutoSize = True
        Me.lbContact1Tel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Tel.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Tel.Location = New System.Drawing.Point(367, 113)
        Me.lbContact1Tel.Name = "lbContact1Tel"
        Me.lbContact1Tel.Size = New System.Drawing.Size(22, 13)
        Me.lbContact1Tel.TabIndex = 251
        Me.lbContact1Tel.Text = "Tel"
        '
        'lbContact1Mob
        '
        Me.lbContact1Mob.AutoSize = True
        Me.lbContact1Mob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Mob.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Mob.Location = New System.Drawing.Point(351, 133)
        Me.lbContact1Mob.Name = "lbContact1Mob"
        Me.lbContact1Mob.Size = New System.Drawing.Size(38, 13)
        Me.lbContact1Mob.TabIndex = 253
        Me.lbContact1Mob.Text = "Mobile"
        '
        'lbContact1Email
        '
        Me.lbContact1Email.AutoSize = True
        Me.lbContact1Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Email.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Email.Location = New System.Drawing.Point(357, 177)
        Me.lbContact1Email.Name = "lbContact1Email"
        Me.lbContact1Email.Size = New System.Drawing.Size(32, 13)
        Me.lbContact1Email.TabIndex = 258
        Me.lbContact1Email.Text = "Email"
        '
        'lbContact1Fax
        '
        Me.lbContact1Fax.AutoSize = True
        Me.lbContact1Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Fax.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Fax.Location = New System.Drawing.Point(365, 153)
        Me.lbContact1Fax.Name = "lbContact1Fax"
        Me.lbContact1Fax.Size = New System.Drawing.Size(24, 13)
        Me.lbContact1Fax.TabIndex = 259
        Me.lbContact1Fax.Text = "Fax"
        '
        'tbContact1LastName
        '
        Me.tbContact1LastName.Location = New System.Drawing.Point(389, 90)
        Me.tbContact1LastName.MaxLength = 50
        Me.tbContact1LastName.Name = "tbContact1LastName"
        Me.tbContact1LastName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact1LastName.TabIndex = 16
        '
        'btnSendContact1Email
        '
        Me.btnSendContact1Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendContact1Email.ForeColor = System.Drawing.Color.Black
        Me.btnSendContact1Email.Location = New System.Drawing.Point(553, 174)
        Me.btnSendContact1Email.Name = "btnSendContact1Email"
        Me.btnSendContact1Email.Size = New System.Drawing.Size(40, 23)
        Me.btnSendContact1Email.TabIndex = 501
        Me.btnSendContact1Email.Text = "Send"
        Me.btnSendContact1Email.UseVisualStyleBackColor = True
        '
        'tbContact1Title
        '
        Me.tbContact1Title.Location = New System.Drawing.Point(389, 50)
        Me.tbContact1Title.MaxLength = 10
        Me.tbContact1Title.Name = "tbContact1Title"
        Me.tbContact1Title.Size = New System.Drawing.Size(38, 20)
        Me.tbContact1Title.TabIndex = 14
        '
        'tbContact1Fax
        '
        Me.tbContact1Fax.Location = New System.Drawing.Point(389, 150)
        Me.tbContact1Fax.MaxLength = 15
        Me.tbContact1Fax.Name = "tbContact1Fax"
        Me.tbContact1Fax.Size = New System.Drawing.Size(204, 20)
        Me.tbContact1Fax.TabIndex = 19
        '
        'tbContact1Tel
        '
        Me.tbContact1Tel.Location = New System.Drawing.Point(389, 110)
        Me.tbContact1Tel.MaxLength = 15
        Me.tbContact1Tel.Name = "tbContact1Tel"
        Me.tbContact1Tel.Size = New System.Drawing.Size(204, 20)
        Me.tbContact1Tel.TabIndex = 17
        '
        'tbContact1Email
        '
        Me.tbContact1Email.Location = New System.Drawing.Point(389, 174)
        Me.tbContact1Email.MaxLength = 50
        Me.tbContact1Email.Name = "tbContact1Email"
        Me.tbContact1Email.Size = New System.Drawing.Size(142, 20)
        Me.tbContact1Email.TabIndex = 20
        '
        'tbContact1Mob
        '
        Me.tbContact1Mob.Location = New System.Drawing.Point(389, 130)
        Me.tbContact1Mob.MaxLength = 15
        Me.tbContact1Mob.Name = "tbContact1Mob"
        Me.tbContact1Mob.Size = New System.Drawing.Size(204, 20)
        Me.tbContact1Mob.TabIndex = 18
        '
        'lbErrContact1Tel
        '
        Me.lbErrContact1Tel.AutoSize = True
        Me.lbErrContact1Tel.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact1Tel.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact1Tel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact1Tel.Location = New System.Drawing.Point(588, 113)
        Me.lbErrContact1Tel.Name = "lbErrContact1Tel"
        Me.lbErrContact1Tel.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact1Tel.TabIndex = 283
        Me.lbErrContact1Tel.Text = "*"
        '
        'lbErrContact1Fax
        '
        Me.lbErrContact1Fax.AutoSize = True
        Me.lbErrContact1Fax.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact1Fax.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact1Fax.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact1Fax.Location = New System.Drawing.Point(588, 152)
        Me.lbErrContact1Fax.Name = "lbErrContact1Fax"
        Me.lbErrContact1Fax.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact1Fax.TabIndex = 284
        Me.lbErrContact1Fax.Text = "*"
        '
        'lbErrContact1Mob
        '
        Me.lbErrContact1Mob.AutoSize = True
        Me.lbErrContact1Mob.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact1Mob.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact1Mob.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact1Mob.Location = New System.Drawing.Point(588, 132)
        Me.lbErrContact1Mob.Name = "lbErrContact1Mob"
        Me.lbErrContact1Mob.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact1Mob.TabIndex = 285
        Me.lbErrContact1Mob.Text = "*"
        '
        'lbErrContact1Email
        '
        Me.lbErrContact1Email.AutoSize = True
        Me.lbErrContact1Email.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact1Email.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact1Email.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact1Email.Location = New System.Drawing.Point(526, 175)
        Me.lbErrContact1Email.Name = "lbErrContact1Email"
        Me.lbErrContact1Email.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact1Email.TabIndex = 286
        Me.lbErrContact1Email.Text = "*"
        '
        'lbErrContact1Birthday
        '
        Me.lbErrContact1Birthday.AutoSize = True
        Me.lbErrContact1Birthday.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact1Birthday.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact1Birthday.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact1Birthday.Location = New System.Drawing.Point(229, 37)
        Me.lbErrContact1Birthday.Name = "lbErrContact1Birthday"
        Me.lbErrContact1Birthday.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact1Birthday.TabIndex = 321
        Me.lbErrContact1Birthday.Text = "*"
        '
        'lbContact1Details
        '
        Me.lbContact1Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact1Details.ForeColor = System.Drawing.Color.Black
        Me.lbContact1Details.Location = New System.Drawing.Point(25, 10)
        Me.lbContact1Details.Name = "lbContact1Details"
        Me.lbContact1Details.Size = New System.Drawing.Size(270, 13)
        Me.lbContact1Details.TabIndex = 307
        Me.lbContact1Details.Text = "Primary Contact"
        Me.lbContact1Details.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbHelp02
        '
        Me.pbHelp02.Image = My.Resources.Resources.help_16x16
        Me.pbHelp02.Location = New System.Drawing.Point(554, 267)
        Me.pbHelp02.Name = "pbHelp02"
        Me.pbHelp02.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp02.TabIndex = 333
        Me.pbHelp02.TabStop = False
        '
        'tpSecondaryContact
        '
        Me.tpSecondaryContact.BackColor = System.Drawing.Color.White
        Me.tpSecondaryContact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpSecondaryContact.Controls.Add(Me.pbHelp03)
        Me.tpSecondaryContact.Controls.Add(Me.btnDeleteContact2)
        Me.tpSecondaryContact.Controls.Add(Me.btnAddContact2)
        Me.tpSecondaryContact.Controls.Add(Me.llSecondaryContact3)
        Me.tpSecondaryContact.Controls.Add(Me.btnUpdateContact2)
        Me.tpSecondaryContact.Controls.Add(Me.llCompany3)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2JobTitle)
        Me.tpSecondaryContact.Controls.Add(Me.lbUpdateDetailsContact2)
        Me.tpSecondaryContact.Controls.Add(Me.llPrimaryContact3)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2JobTitle)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Details)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Notes)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2FirstName)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Notes)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2LastName)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Manager)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2FirstName)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Manager)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Title)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Spouse)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Tel)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Spouse)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Mob)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Dept)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Email)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Dept)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Fax)
        Me.tpSecondaryContact.Controls.Add(Me.lbContact2Birthday)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2LastName)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Birthday)
        Me.tpSecondaryContact.Controls.Add(Me.btnSendContact2Email)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Title)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Fax)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Tel)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Email)
        Me.tpSecondaryContact.Controls.Add(Me.tbContact2Mob)
        Me.tpSecondaryContact.Controls.Add(Me.lbErrContact2Tel)
        Me.tpSecondaryContact.Controls.Add(Me.lbErrContact2Fax)
        Me.tpSecondaryContact.Controls.Add(Me.lbErrContact2Mob)
        Me.tpSecondaryContact.Controls.Add(Me.lbErrContact2Email)
        Me.tpSecondaryContact.Controls.Add(Me.lbErrContact2Birthday)
        Me.tpSecondaryContact.Location = New System.Drawing.Point(4, 22)
        Me.tpSecondaryContact.Name = "tpSecondaryContact"
        Me.tpSecondaryContact.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSecondaryContact.Size = New System.Drawing.Size(612, 356)
        Me.tpSecondaryContact.TabIndex = 1
        Me.tpSecondaryContact.Text = "Secondary Contact"
        '
        'pbHelp03
        '
        Me.pbHelp03.Image = My.Resources.Resources.help_16x16
        Me.pbHelp03.Location = New System.Drawing.Point(555, 274)
        Me.pbHelp03.Name = "pbHelp03"
        Me.pbHelp03.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp03.TabIndex = 333
        Me.pbHelp03.TabStop = False
        '
        'btnDeleteContact2
        '
        Me.btnDeleteContact2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteContact2.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteContact2.Location = New System.Drawing.Point(450, 267)
        Me.btnDeleteContact2.Name = "btnDeleteContact2"
        Me.btnDeleteContact2.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteContact2.TabIndex = 422
        Me.btnDeleteContact2.Text = "Delete"
        Me.btnDeleteContact2.UseVisualStyleBackColor = True
        '
        'btnAddContact2
        '
        Me.btnAddContact2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddContact2.ForeColor = System.Drawing.Color.Black
        Me.btnAddContact2.Location = New System.Drawing.Point(288, 267)
        Me.btnAddContact2.Name = "btnAddContact2"
        Me.btnAddContact2.Size = New System.Drawing.Size(75, 23)
        Me.btnAddContact2.TabIndex = 420
        Me.btnAddContact2.Text = "Add"
        Me.btnAddContact2.UseVisualStyleBackColor = True
        '
        'llSecondaryContact3
        '
        Me.llSecondaryContact3.Location = New System.Drawing.Point(312, 34)
        Me.llSecondaryContact3.Name = "llSecondaryContact3"
        Me.llSecondaryContact3.Size = New System.Drawing.Size(300, 13)
        Me.llSecondaryContact3.TabIndex = 553
        Me.llSecondaryContact3.TabStop = True
        Me.llSecondaryContact3.Text = "Secondary Contact"
        Me.llSecondaryContact3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llSecondaryContact3.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'btnUpdateContact2
        '
        Me.btnUpdateContact2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateContact2.ForeColor = System.Drawing.Color.Black
        Me.btnUpdateContact2.Location = New System.Drawing.Point(369, 267)
        Me.btnUpdateContact2.Name = "btnUpdateContact2"
        Me.btnUpdateContact2.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdateContact2.TabIndex = 421
        Me.btnUpdateContact2.Text = "Update"
        Me.btnUpdateContact2.UseVisualStyleBackColor = True
        '
        'llCompany3
        '
        Me.llCompany3.Location = New System.Drawing.Point(312, 4)
        Me.llCompany3.Name = "llCompany3"
        Me.llCompany3.Size = New System.Drawing.Size(300, 13)
        Me.llCompany3.TabIndex = 551
        Me.llCompany3.TabStop = True
        Me.llCompany3.Text = "Company"
        Me.llCompany3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llCompany3.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'lbContact2JobTitle
        '
        Me.lbContact2JobTitle.AutoSize = True
        Me.lbContact2JobTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2JobTitle.ForeColor = System.Drawing.Color.Black
        Me.lbContact2JobTitle.Location = New System.Drawing.Point(18, 244)
        Me.lbContact2JobTitle.Name = "lbContact2JobTitle"
        Me.lbContact2JobTitle.Size = New System.Drawing.Size(47, 13)
        Me.lbContact2JobTitle.TabIndex = 344
        Me.lbContact2JobTitle.Text = "Job Title"
        '
        'lbUpdateDetailsContact2
        '
        Me.lbUpdateDetailsContact2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbUpdateDetailsContact2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUpdateDetailsContact2.ForeColor = System.Drawing.Color.Gray
        Me.lbUpdateDetailsContact2.Location = New System.Drawing.Point(3, 336)
        Me.lbUpdateDetailsContact2.Name = "lbUpdateDetailsContact2"
        Me.lbUpdateDetailsContact2.Size = New System.Drawing.Size(604, 15)
        Me.lbUpdateDetailsContact2.TabIndex = 325
        Me.lbUpdateDetailsContact2.Text = "Label37"
        Me.lbUpdateDetailsContact2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llPrimaryContact3
        '
        Me.llPrimaryContact3.Location = New System.Drawing.Point(312, 19)
        Me.llPrimaryContact3.Name = "llPrimaryContact3"
        Me.llPrimaryContact3.Size = New System.Drawing.Size(300, 13)
        Me.llPrimaryContact3.TabIndex = 552
        Me.llPrimaryContact3.TabStop = True
        Me.llPrimaryContact3.Text = "Primary Contact"
        Me.llPrimaryContact3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llPrimaryContact3.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'tbContact2JobTitle
        '
        Me.tbContact2JobTitle.Location = New System.Drawing.Point(65, 241)
        Me.tbContact2JobTitle.MaxLength = 50
        Me.tbContact2JobTitle.Name = "tbContact2JobTitle"
        Me.tbContact2JobTitle.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2JobTitle.TabIndex = 9
        '
        'lbContact2Details
        '
        Me.lbContact2Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Details.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Details.Location = New System.Drawing.Point(25, 10)
        Me.lbContact2Details.Name = "lbContact2Details"
        Me.lbContact2Details.Size = New System.Drawing.Size(270, 13)
        Me.lbContact2Details.TabIndex = 308
        Me.lbContact2Details.Text = "Secondary Contact"
        Me.lbContact2Details.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbContact2Notes
        '
        Me.lbContact2Notes.AutoSize = True
        Me.lbContact2Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Notes.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Notes.Location = New System.Drawing.Point(312, 69)
        Me.lbContact2Notes.Name = "lbContact2Notes"
        Me.lbContact2Notes.Size = New System.Drawing.Size(35, 13)
        Me.lbContact2Notes.TabIndex = 342
        Me.lbContact2Notes.Text = "Notes"
        '
        'tbContact2FirstName
        '
        Me.tbContact2FirstName.Location = New System.Drawing.Point(65, 66)
        Me.tbContact2FirstName.MaxLength = 50
        Me.tbContact2FirstName.Name = "tbContact2FirstName"
        Me.tbContact2FirstName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact2FirstName.TabIndex = 1
        '
        'tbContact2Notes
        '
        Me.tbContact2Notes.Location = New System.Drawing.Point(347, 66)
        Me.tbContact2Notes.MaxLength = 255
        Me.tbContact2Notes.Multiline = True
        Me.tbContact2Notes.Name = "tbContact2Notes"
        Me.tbContact2Notes.Size = New System.Drawing.Size(241, 191)
        Me.tbContact2Notes.TabIndex = 12
        '
        'lbContact2LastName
        '
        Me.lbContact2LastName.AutoSize = True
        Me.lbContact2LastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2LastName.ForeColor = System.Drawing.Color.Black
        Me.lbContact2LastName.Location = New System.Drawing.Point(7, 89)
        Me.lbContact2LastName.Name = "lbContact2LastName"
        Me.lbContact2LastName.Size = New System.Drawing.Size(58, 13)
        Me.lbContact2LastName.TabIndex = 313
        Me.lbContact2LastName.Text = "Last Name"
        '
        'lbContact2Manager
        '
        Me.lbContact2Manager.AutoSize = True
        Me.lbContact2Manager.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Manager.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Manager.Location = New System.Drawing.Point(16, 284)
        Me.lbContact2Manager.Name = "lbContact2Manager"
        Me.lbContact2Manager.Size = New System.Drawing.Size(49, 13)
        Me.lbContact2Manager.TabIndex = 340
        Me.lbContact2Manager.Text = "Manager"
        '
        'lbContact2FirstName
        '
        Me.lbContact2FirstName.AutoSize = True
        Me.lbContact2FirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2FirstName.ForeColor = System.Drawing.Color.Black
        Me.lbContact2FirstName.Location = New System.Drawing.Point(8, 69)
        Me.lbContact2FirstName.Name = "lbContact2FirstName"
        Me.lbContact2FirstName.Size = New System.Drawing.Size(57, 13)
        Me.lbContact2FirstName.TabIndex = 314
        Me.lbContact2FirstName.Text = "First Name"
        '
        'tbContact2Manager
        '
        Me.tbContact2Manager.Location = New System.Drawing.Point(65, 281)
        Me.tbContact2Manager.MaxLength = 50
        Me.tbContact2Manager.Name = "tbContact2Manager"
        Me.tbContact2Manager.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2Manager.TabIndex = 11
        '
        'lbContact2Title
        '
        Me.lbContact2Title.AutoSize = True
        Me.lbContact2Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Title.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Title.Location = New System.Drawing.Point(38, 49)
        Me.lbContact2Title.Name = "lbContact2Title"
        Me.lbContact2Title.Size = New System.Drawing.Size(27, 13)
        Me.lbContact2Title.TabIndex = 315
        Me.lbContact2Title.Text = "Title"
        '
        'lbContact2Spouse
        '
        Me.lbContact2Spouse.AutoSize = True
        Me.lbContact2Spouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Spouse.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Spouse.Location = New System.Drawing.Point(22, 209)
        Me.lbContact2Spouse.Name = "lbContact2Spouse"
        Me.lbContact2Spouse.Size = New System.Drawing.Size(43, 13)
        Me.lbContact2Spouse.TabIndex = 338
        Me.lbContact2Spouse.Text = "Spouse"
        '
        'lbContact2Tel
        '
        Me.lbContact2Tel.AutoSize = True
        Me.lbContact2Tel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Tel.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Tel.Location = New System.Drawing.Point(43, 109)
        Me.lbContact2Tel.Name = "lbContact2Tel"
        Me.lbContact2Tel.Size = New System.Drawing.Size(22, 13)
        Me.lbContact2Tel.TabIndex = 316
        Me.lbContact2Tel.Text = "Tel"
        '
        'tbContact2Spouse
        '
        Me.tbContact2Spouse.Location = New System.Drawing.Point(65, 206)
        Me.tbContact2Spouse.MaxLength = 50
        Me.tbContact2Spouse.Name = "tbContact2Spouse"
        Me.tbContact2Spouse.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2Spouse.TabIndex = 8
        '
        'lbContact2Mob
        '
        Me.lbContact2Mob.AutoSize = True
        Me.lbContact2Mob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Mob.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Mob.Location = New System.Drawing.Point(27, 149)
        Me.lbContact2Mob.Name = "lbContact2Mob"
        Me.lbContact2Mob.Size = New System.Drawing.Size(38, 13)
        Me.lbContact2Mob.TabIndex = 317
        Me.lbContact2Mob.Text = "Mobile"
        '
        'lbContact2Dept
        '
        Me.lbContact2Dept.AutoSize = True
        Me.lbContact2Dept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Dept.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Dept.Location = New System.Drawing.Point(35, 264)
        Me.lbContact2Dept.Name = "lbContact2Dept"
        Me.lbContact2Dept.Size = New System.Drawing.Size(30, 13)
        Me.lbContact2Dept.TabIndex = 336
        Me.lbContact2Dept.Text = "Dept"
        '
        'lbContact2Email
        '
        Me.lbContact2Email.AutoSize = True
        Me.lbContact2Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Email.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Email.Location = New System.Drawing.Point(33, 169)
        Me.lbContact2Email.Name = "lbContact2Email"
        Me.lbContact2Email.Size = New System.Drawing.Size(32, 13)
        Me.lbContact2Email.TabIndex = 318
        Me.lbContact2Email.Text = "Email"
        '
        'tbContact2Dept
        '
        Me.tbContact2Dept.Location = New System.Drawing.Point(65, 261)
        Me.tbContact2Dept.MaxLength = 50
        Me.tbContact2Dept.Name = "tbContact2Dept"
        Me.tbContact2Dept.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2Dept.TabIndex = 10
        '
        'lbContact2Fax
        '
        Me.lbContact2Fax.AutoSize = True
        Me.lbContact2Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Fax.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Fax.Location = New System.Drawing.Point(41, 129)
        Me.lbContact2Fax.Name = "lbContact2Fax"
        Me.lbContact2Fax.Size = New System.Drawing.Size(24, 13)
        Me.lbContact2Fax.TabIndex = 319
        Me.lbContact2Fax.Text = "Fax"
        '
        'lbContact2Birthday
        '
        Me.lbContact2Birthday.AutoSize = True
        Me.lbContact2Birthday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact2Birthday.ForeColor = System.Drawing.Color.Black
        Me.lbContact2Birthday.Location = New System.Drawing.Point(20, 189)
        Me.lbContact2Birthday.Name = "lbContact2Birthday"
        Me.lbContact2Birthday.Size = New System.Drawing.Size(45, 13)
        Me.lbContact2Birthday.TabIndex = 334
        Me.lbContact2Birthday.Text = "Birthday"
        '
        'tbContact2LastName
        '
        Me.tbContact2LastName.Location = New System.Drawing.Point(65, 86)
        Me.tbContact2LastName.MaxLength = 50
        Me.tbContact2LastName.Name = "tbContact2LastName"
        Me.tbContact2LastName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact2LastName.TabIndex = 2
        '
        'tbContact2Birthday
        '
        Me.tbContact2Birthday.Location = New System.Drawing.Point(65, 186)
        Me.tbContact2Birthday.MaxLength = 50
        Me.tbContact2Birthday.Name = "tbContact2Birthday"
        Me.tbContact2Birthday.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2Birthday.TabIndex = 7
        '
        'btnSendContact2Email
        '
        Me.btnSendContact2Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendContact2Email.ForeColor = System.Drawing.Color.Black
        Me.btnSendContact2Email.Location = New System.Drawing.Point(229, 166)
        Me.btnSendContact2Email.Name = "btnSendContact2Email"
        Me.btnSendContact2Email.Size = New System.Drawing.Size(40, 23)
        Me.btnSendContact2Email.TabIndex = 501
        Me.btnSendContact2Email.Text = "Send"
        Me.btnSendContact2Email.UseVisualStyleBackColor = True
        '
        'tbContact2Title
        '
        Me.tbContact2Title.Location = New System.Drawing.Point(65, 46)
        Me.tbContact2Title.MaxLength = 10
        Me.tbContact2Title.Name = "tbContact2Title"
        Me.tbContact2Title.Size = New System.Drawing.Size(38, 20)
        Me.tbContact2Title.TabIndex = 0
        '
        'tbContact2Fax
        '
        Me.tbContact2Fax.Location = New System.Drawing.Point(65, 126)
        Me.tbContact2Fax.MaxLength = 15
        Me.tbContact2Fax.Name = "tbContact2Fax"
        Me.tbContact2Fax.Size = New System.Drawing.Size(204, 20)
        Me.tbContact2Fax.TabIndex = 4
        '
        'tbContact2Tel
        '
        Me.tbContact2Tel.Location = New System.Drawing.Point(65, 106)
        Me.tbContact2Tel.MaxLength = 15
        Me.tbContact2Tel.Name = "tbContact2Tel"
        Me.tbContact2Tel.Size = New System.Drawing.Size(204, 20)
        Me.tbContact2Tel.TabIndex = 3
        '
        'tbContact2Email
        '
        Me.tbContact2Email.Location = New System.Drawing.Point(65, 166)
        Me.tbContact2Email.MaxLength = 50
        Me.tbContact2Email.Name = "tbContact2Email"
        Me.tbContact2Email.Size = New System.Drawing.Size(142, 20)
        Me.tbContact2Email.TabIndex = 6
        '
        'tbContact2Mob
        '
        Me.tbContact2Mob.Location = New System.Drawing.Point(65, 146)
        Me.tbContact2Mob.MaxLength = 15
        Me.tbContact2Mob.Name = "tbContact2Mob"
        Me.tbContact2Mob.Size = New System.Drawing.Size(204, 20)
        Me.tbContact2Mob.TabIndex = 5
        '
        'lbErrContact2Tel
        '
        Me.lbErrContact2Tel.AutoSize = True
        Me.lbErrContact2Tel.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact2Tel.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact2Tel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact2Tel.Location = New System.Drawing.Point(264, 109)
        Me.lbErrContact2Tel.Name = "lbErrContact2Tel"
        Me.lbErrContact2Tel.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact2Tel.TabIndex = 321
        Me.lbErrContact2Tel.Text = "*"
        '
        'lbErrContact2Fax
        '
        Me.lbErrContact2Fax.AutoSize = True
        Me.lbErrContact2Fax.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact2Fax.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact2Fax.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact2Fax.Location = New System.Drawing.Point(264, 128)
        Me.lbErrContact2Fax.Name = "lbErrContact2Fax"
        Me.lbErrContact2Fax.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact2Fax.TabIndex = 322
        Me.lbErrContact2Fax.Text = "*"
        '
        'lbErrContact2Mob
        '
        Me.lbErrContact2Mob.AutoSize = True
        Me.lbErrContact2Mob.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact2Mob.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact2Mob.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact2Mob.Location = New System.Drawing.Point(264, 148)
        Me.lbErrContact2Mob.Name = "lbErrContact2Mob"
        Me.lbErrContact2Mob.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact2Mob.TabIndex = 323
        Me.lbErrContact2Mob.Text = "*"
        '
        'lbErrContact2Email
        '
        Me.lbErrContact2Email.AutoSize = True
        Me.lbErrContact2Email.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact2Email.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact2Email.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact2Email.Location = New System.Drawing.Point(202, 167)
        Me.lbErrContact2Email.Name = "lbErrContact2Email"
        Me.lbErrContact2Email.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact2Email.TabIndex = 324
        Me.lbErrContact2Email.Text = "*"
        '
        'lbErrContact2Birthday
        '
        Me.lbErrContact2Birthday.AutoSize = True
        Me.lbErrContact2Birthday.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact2Birthday.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact2Birthday.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact2Birthday.Location = New System.Drawing.Point(202, 189)
        Me.lbErrContact2Birthday.Name = "lbErrContact2Birthday"
        Me.lbErrContact2Birthday.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact2Birthday.TabIndex = 345
        Me.lbErrContact2Birthday.Text = "*"
        '
        'tpOtherContacts
        '
        Me.tpOtherContacts.BackColor = System.Drawing.Color.White
        Me.tpOtherContacts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpOtherContacts.Controls.Add(Me.llSecondaryContact4)
        Me.tpOtherContacts.Controls.Add(Me.lbContactOtherNotes)
        Me.tpOtherContacts.Controls.Add(Me.llCompany4)
        Me.tpOtherContacts.Controls.Add(Me.llPrimaryContact4)
        Me.tpOtherContacts.Controls.Add(Me.btnDeleteOther)
        Me.tpOtherContacts.Controls.Add(Me.tbContactOtherNotes)
        Me.tpOtherContacts.Controls.Add(Me.lbContact5JobTitle)
        Me.tpOtherContacts.Controls.Add(Me.btnAddOther)
        Me.tpOtherContacts.Controls.Add(Me.tbContact5FirstName)
        Me.tpOtherContacts.Controls.Add(Me.btnUpdateOther)
        Me.tpOtherContacts.Controls.Add(Me.tbContact5JobTitle)
        Me.tpOtherContacts.Controls.Add(Me.lbContact5LastName)
        Me.tpOtherContacts.Controls.Add(Me.lbContact5Tel)
        Me.tpOtherContacts.Controls.Add(Me.lbContact5Mob)
        Me.tpOtherContacts.Controls.Add(Me.lbContact5FirstName)
        Me.tpOtherContacts.Controls.Add(Me.lbContact5Email)
        Me.tpOtherContacts.Controls.Add(Me.btnSendContact5Email)
        Me.tpOtherContacts.Controls.Add(Me.tbContact5Tel)
        Me.tpOtherContacts.Controls.Add(Me.tbContact5Email)
        Me.tpOtherContacts.Controls.Add(Me.tbContact5LastName)
        Me.tpOtherContacts.Controls.Add(Me.tbContact5Mob)
        Me.tpOtherContacts.Controls.Add(Me.lbErrContact5Email)
        Me.tpOtherContacts.Controls.Add(Me.lbErrContact5Tel)
        Me.tpOtherContacts.Controls.Add(Me.lbErrContact5Mob)
        Me.tpOtherContacts.Controls.Add(Me.lbContact4JobTitle)
        Me.tpOtherContacts.Controls.Add(Me.tbContact4FirstName)
        Me.tpOtherContacts.Controls.Add(Me.tbContact4JobTitle)
        Me.tpOtherContacts.Controls.Add(Me.lbContact4LastName)
        Me.tpOtherContacts.Controls.Add(Me.lbContact4Tel)
        Me.tpOtherContacts.Controls.Add(Me.lbContact4Mob)
        Me.tpOtherContacts.Controls.Add(Me.lbContact4FirstName)
        Me.tpOtherContacts.Controls.Add(Me.lbContact4Email)
        Me.tpOtherContacts.Controls.Add(Me.btnSendContact4Email)
        Me.tpOtherContacts.Controls.Add(Me.tbContact4Tel)
        Me.tpOtherContacts.Controls.Add(Me.tbContact4Email)
        Me.tpOtherContacts.Controls.Add(Me.tbContact4LastName)
        Me.tpOtherContacts.Controls.Add(Me.tbContact4Mob)
        Me.tpOtherContacts.Controls.Add(Me.lbErrContact4Email)
        Me.tpOtherContacts.Controls.Add(Me.lbErrContact4Tel)
        Me.tpOtherContacts.Controls.Add(Me.lbErrContact4Mob)
        Me.tpOtherContacts.Controls.Add(Me.lbContactOtherDetails)
        Me.tpOtherContacts.Controls.Add(Me.lbContact3JobTitle)
        Me.tpOtherContacts.Controls.Add(Me.tbContact3FirstName)
        Me.tpOtherContacts.Controls.Add(Me.tbContact3JobTitle)
        Me.tpOtherContacts.Controls.Add(Me.lbContact3LastName)
        Me.tpOtherContacts.Controls.Add(Me.lbContact3Tel)
        Me.tpOtherContacts.Controls.Add(Me.lbUpdateDetailsOther)
        Me.tpOtherContacts.Controls.Add(Me.lbContact3Mob)
        Me.tpOtherContacts.Controls.Add(Me.lbContact3FirstName)
        Me.tpOtherContacts.Controls.Add(Me.lbContact3Email)
        Me.tpOtherContacts.Controls.Add(Me.btnSendContact3Email)
        Me.tpOtherContacts.Controls.Add(Me.tbContact3Tel)
        Me.tpOtherContacts.Controls.Add(Me.tbContact3Email)
        Me.tpOtherContacts.Controls.Add(Me.tbContact3LastName)
        Me.tpOtherContacts.Controls.Add(Me.tbContact3Mob)
        Me.tpOtherContacts.Controls.Add(Me.lbErrContact3Email)
        Me.tpOtherContacts.Controls.Add(Me.lbErrContact3Tel)
        Me.tpOtherContacts.Controls.Add(Me.lbErrContact3Mob)
        Me.tpOtherContacts.Controls.Add(Me.pbHelp04)
        Me.tpOtherContacts.Location = New System.Drawing.Point(4, 22)
        Me.tpOtherContacts.Name = "tpOtherContacts"
        Me.tpOtherContacts.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOtherContacts.Size = New System.Drawing.Size(612, 356)
        Me.tpOtherContacts.TabIndex = 3
        Me.tpOtherContacts.Text = "Other Contacts"
        '
        'llSecondaryContact4
        '
        Me.llSecondaryContact4.Location = New System.Drawing.Point(312, 34)
        Me.llSecondaryContact4.Name = "llSecondaryContact4"
        Me.llSecondaryContact4.Size = New System.Drawing.Size(300, 13)
        Me.llSecondaryContact4.TabIndex = 553
        Me.llSecondaryContact4.TabStop = True
        Me.llSecondaryContact4.Text = "Secondary Contact"
        Me.llSecondaryContact4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llSecondaryContact4.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'lbContactOtherNotes
        '
        Me.lbContactOtherNotes.AutoSize = True
        Me.lbContactOtherNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContactOtherNotes.ForeColor = System.Drawing.Color.Black
        Me.lbContactOtherNotes.Location = New System.Drawing.Point(313, 212)
        Me.lbContactOtherNotes.Name = "lbContactOtherNotes"
        Me.lbContactOtherNotes.Size = New System.Drawing.Size(104, 13)
        Me.lbContactOtherNotes.TabIndex = 344
        Me.lbContactOtherNotes.Text = "Other Contact Notes"
        '
        'llCompany4
        '
        Me.llCompany4.Location = New System.Drawing.Point(312, 4)
        Me.llCompany4.Name = "llCompany4"
        Me.llCompany4.Size = New System.Drawing.Size(300, 13)
        Me.llCompany4.TabIndex = 551
        Me.llCompany4.TabStop = True
        Me.llCompany4.Text = "Company"
        Me.llCompany4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llCompany4.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llPrimaryContact4
        '
        Me.llPrimaryContact4.Location = New System.Drawing.Point(312, 19)
        Me.llPrimaryContact4.Name = "llPrimaryContact4"
        Me.llPrimaryContact4.Size = New System.Drawing.Size(300, 13)
        Me.llPrimaryContact4.TabIndex = 552
        Me.llPrimaryContact4.TabStop = True
        Me.llPrimaryContact4.Text = "Primary Contact"
        Me.llPrimaryContact4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llPrimaryContact4.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'btnDeleteOther
        '
        Me.btnDeleteOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteOther.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteOther.Location = New System.Drawing.Point(492, 314)
        Me.btnDeleteOther.Name = "btnDeleteOther"
        Me.btnDeleteOther.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteOther.TabIndex = 422
        Me.btnDeleteOther.Text = "Delete"
        Me.btnDeleteOther.UseVisualStyleBackColor = True
        '
        'tbContactOtherNotes
        '
        Me.tbContactOtherNotes.Location = New System.Drawing.Point(316, 226)
        Me.tbContactOtherNotes.MaxLength = 255
        Me.tbContactOtherNotes.Multiline = True
        Me.tbContactOtherNotes.Name = "tbContactOtherNotes"
        Me.tbContactOtherNotes.Size = New System.Drawing.Size(278, 69)
        Me.tbContactOtherNotes.TabIndex = 18
        '
        'lbContact5JobTitle
        '
        Me.lbContact5JobTitle.AutoSize = True
        Me.lbContact5JobTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact5JobTitle.ForeColor = System.Drawing.Color.Black
        Me.lbContact5JobTitle.Location = New System.Drawing.Point(20, 289)
        Me.lbContact5JobTitle.Name = "lbContact5JobTitle"
        Me.lbContact5JobTitle.Size = New System.Drawing.Size(47, 13)
        Me.lbContact5JobTitle.TabIndex = 388
        Me.lbContact5JobTitle.Text = "Job Title"
        '
        'btnAddOther
        '
        Me.btnAddOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddOther.ForeColor = System.Drawing.Color.Black
        Me.btnAddOther.Location = New System.Drawing.Point(330, 314)
        Me.btnAddOther.Name = "btnAddOther"
        Me.btnAddOther.Size = New System.Drawing.Size(75, 23)
        Me.btnAddOther.TabIndex = 420
        Me.btnAddOther.Text = "Add"
        Me.btnAddOther.UseVisualStyleBackColor = True
        '
        'tbContact5FirstName
        '
        Me.tbContact5FirstName.Location = New System.Drawing.Point(67, 206)
        Me.tbContact5FirstName.MaxLength = 50
        Me.tbContact5FirstName.Name = "tbContact5FirstName"
        Me.tbContact5FirstName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact5FirstName.TabIndex = 12
        '
        'btnUpdateOther
        '
        Me.btnUpdateOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateOther.ForeColor = System.Drawing.Color.Black
        Me.btnUpdateOther.Location = New System.Drawing.Point(411, 314)
        Me.btnUpdateOther.Name = "btnUpdateOther"
        Me.btnUpdateOther.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdateOther.TabIndex = 421
        Me.btnUpdateOther.Text = "Update"
        Me.btnUpdateOther.UseVisualStyleBackColor = True
        '
        'tbContact5JobTitle
        '
        Me.tbContact5JobTitle.Location = New System.Drawing.Point(67, 286)
        Me.tbContact5JobTitle.MaxLength = 50
        Me.tbContact5JobTitle.Name = "tbContact5JobTitle"
        Me.tbContact5JobTitle.Size = New System.Drawing.Size(142, 20)
        Me.tbContact5JobTitle.TabIndex = 16
        '
        'lbContact5LastName
        '
        Me.lbContact5LastName.AutoSize = True
        Me.lbContact5LastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact5LastName.ForeColor = System.Drawing.Color.Black
        Me.lbContact5LastName.Location = New System.Drawing.Point(9, 229)
        Me.lbContact5LastName.Name = "lbContact5LastName"
        Me.lbContact5LastName.Size = New System.Drawing.Size(58, 13)
        Me.lbContact5LastName.TabIndex = 375
        Me.lbContact5LastName.Text = "Last Name"
        '
        'lbContact5Tel
        '
        Me.lbContact5Tel.AutoSize = True
        Me.lbContact5Tel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact5Tel.ForeColor = System.Drawing.Color.Black
        Me.lbContact5Tel.Location = New System.Drawing.Point(45, 309)
        Me.lbContact5Tel.Name = "lbContact5Tel"
        Me.lbContact5Tel.Size = New System.Drawing.Size(22, 13)
        Me.lbContact5Tel.TabIndex = 381
        Me.lbContact5Tel.Text = "Tel"
        '
        'lbContact5Mob
        '
        Me.lbContact5Mob.AutoSize = True
        Me.lbContact5Mob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact5Mob.ForeColor = System.Drawing.Color.Black
        Me.lbContact5Mob.Location = New System.Drawing.Point(29, 249)
        Me.lbContact5Mob.Name = "lbContact5Mob"
        Me.lbContact5Mob.Size = New System.Drawing.Size(38, 13)
        Me.lbContact5Mob.TabIndex = 382
        Me.lbContact5Mob.Text = "Mobile"
        '
        'lbContact5FirstName
        '
        Me.lbContact5FirstName.AutoSize = True
        Me.lbContact5FirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact5FirstName.ForeColor = System.Drawing.Color.Black
        Me.lbContact5FirstName.Location = New System.Drawing.Point(10, 209)
        Me.lbContact5FirstName.Name = "lbContact5FirstName"
        Me.lbContact5FirstName.Size = New System.Drawing.Size(57, 13)
        Me.lbContact5FirstName.TabIndex = 376
        Me.lbContact5FirstName.Text = "First Name"
        '
        'lbContact5Email
        '
        Me.lbContact5Email.AutoSize = True
        Me.lbContact5Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact5Email.ForeColor = System.Drawing.Color.Black
        Me.lbContact5Email.Location = New System.Drawing.Point(35, 269)
        Me.lbContact5Email.Name = "lbContact5Email"
        Me.lbContact5Email.Size = New System.Drawing.Size(32, 13)
        Me.lbContact5Email.TabIndex = 383
        Me.lbContact5Email.Text = "Email"
        '
        'btnSendContact5Email
        '
        Me.btnSendContact5Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendContact5Email.ForeColor = System.Drawing.Color.Black
        Me.btnSendContact5Email.Location = New System.Drawing.Point(231, 266)
        Me.btnSendContact5Email.Name = "btnSendContact5Email"
        Me.btnSendContact5Email.Size = New System.Drawing.Size(40, 23)
        Me.btnSendContact5Email.TabIndex = 503
        Me.btnSendContact5Email.Text = "Send"
        Me.btnSendContact5Email.UseVisualStyleBackColor = True
        '
        'tbContact5Tel
        '
        Me.tbContact5Tel.Location = New System.Drawing.Point(67, 306)
        Me.tbContact5Tel.MaxLength = 15
        Me.tbContact5Tel.Name = "tbContact5Tel"
        Me.tbContact5Tel.Size = New System.Drawing.Size(204, 20)
        Me.tbContact5Tel.TabIndex = 17
        '
        'tbContact5Email
        '
        Me.tbContact5Email.Location = New System.Drawing.Point(67, 266)
        Me.tbContact5Email.MaxLength = 50
        Me.tbContact5Email.Name = "tbContact5Email"
        Me.tbContact5Email.Size = New System.Drawing.Size(142, 20)
        Me.tbContact5Email.TabIndex = 15
        '
        'tbContact5LastName
        '
        Me.tbContact5LastName.Location = New System.Drawing.Point(67, 226)
        Me.tbContact5LastName.MaxLength = 50
        Me.tbContact5LastName.Name = "tbContact5LastName"
        Me.tbContact5LastName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact5LastName.TabIndex = 13
        '
        'tbContact5Mob
        '
        Me.tbContact5Mob.Location = New System.Drawing.Point(67, 246)
        Me.tbContact5Mob.MaxLength = 15
        Me.tbContact5Mob.Name = "tbContact5Mob"
        Me.tbContact5Mob.Size = New System.Drawing.Size(204, 20)
        Me.tbContact5Mob.TabIndex = 14
        '
        'lbErrContact5Email
        '
        Me.lbErrContact5Email.AutoSize = True
        Me.lbErrContact5Email.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact5Email.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact5Email.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact5Email.Location = New System.Drawing.Point(204, 267)
        Me.lbErrContact5Email.Name = "lbErrContact5Email"
        Me.lbErrContact5Email.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact5Email.TabIndex = 387
        Me.lbErrContact5Email.Text = "*"
        '
        'lbErrContact5Tel
        '
        Me.lbErrContact5Tel.AutoSize = True
        Me.lbErrContact5Tel.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact5Tel.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact5Tel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact5Tel.Location = New System.Drawing.Point(266, 309)
        Me.lbErrContact5Tel.Name = "lbErrContact5Tel"
        Me.lbErrContact5Tel.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact5Tel.TabIndex = 385
        Me.lbErrContact5Tel.Text = "*"
        '
        'lbErrContact5Mob
        '
        Me.lbErrContact5Mob.AutoSize = True
        Me.lbErrContact5Mob.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact5Mob.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact5Mob.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact5Mob.Location = New System.Drawing.Point(266, 248)
        Me.lbErrContact5Mob.Name = "lbErrContact5Mob"
        Me.lbErrContact5Mob.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact5Mob.TabIndex = 386
        Me.lbErrContact5Mob.Text = "*"
        '
        'lbContact4JobTitle
        '
        Me.lbContact4JobTitle.AutoSize = True
        Me.lbContact4JobTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact4JobTitle.ForeColor = System.Drawing.Color.Black
        Me.lbContact4JobTitle.Location = New System.Drawing.Point(343, 139)
        Me.lbContact4JobTitle.Name = "lbContact4JobTitle"
        Me.lbContact4JobTitle.Size = New System.Drawing.Size(47, 13)
        Me.lbContact4JobTitle.TabIndex = 372
        Me.lbContact4JobTitle.Text = "Job Title"
        '
        'tbContact4FirstName
        '
        Me.tbContact4FirstName.Location = New System.Drawing.Point(390, 56)
        Me.tbContact4FirstName.MaxLength = 50
        Me.tbContact4FirstName.Name = "tbContact4FirstName"
        Me.tbContact4FirstName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact4FirstName.TabIndex = 6
        '
        'tbContact4JobTitle
        '
        Me.tbContact4JobTitle.Location = New System.Drawing.Point(390, 136)
        Me.tbContact4JobTitle.MaxLength = 50
        Me.tbContact4JobTitle.Name = "tbContact4JobTitle"
        Me.tbContact4JobTitle.Size = New System.Drawing.Size(142, 20)
        Me.tbContact4JobTitle.TabIndex = 10
        '
        'lbContact4LastName
        '
        Me.lbContact4LastName.AutoSize = True
        Me.lbContact4LastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact4LastName.ForeColor = System.Drawing.Color.Black
        Me.lbContact4LastName.Location = New System.Drawing.Point(332, 79)
        Me.lbContact4LastName.Name = "lbContact4LastName"
        Me.lbContact4LastName.Size = New System.Drawing.Size(58, 13)
        Me.lbContact4LastName.TabIndex = 359
        Me.lbContact4LastName.Text = "Last Name"
        '
        'lbContact4Tel
        '
        Me.lbContact4Tel.AutoSize = True
        Me.lbContact4Tel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact4Tel.ForeColor = System.Drawing.Color.Black
        Me.lbContact4Tel.Location = New System.Drawing.Point(368, 159)
        Me.lbContact4Tel.Name = "lbContact4Tel"
        Me.lbContact4Tel.Size = New System.Drawing.Size(22, 13)
        Me.lbContact4Tel.TabIndex = 365
        Me.lbContact4Tel.Text = "Tel"
        '
        'lbContact4Mob
        '
        Me.lbContact4Mob.AutoSize = True
        Me.lbContact4Mob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact4Mob.ForeColor = System.Drawing.Color.Black
        Me.lbContact4Mob.Location = New System.Drawing.Point(352, 99)
        Me.lbContact4Mob.Name = "lbContact4Mob"
        Me.lbContact4Mob.Size = New System.Drawing.Size(38, 13)
        Me.lbContact4Mob.TabIndex = 366
        Me.lbContact4Mob.Text = "Mobile"
        '
        'lbContact4FirstName
        '
        Me.lbContact4FirstName.AutoSize = True
        Me.lbContact4FirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact4FirstName.ForeColor = System.Drawing.Color.Black
        Me.lbContact4FirstName.Location = New System.Drawing.Point(333, 59)
        Me.lbContact4FirstName.Name = "lbContact4FirstName"
        Me.lbContact4FirstName.Size = New System.Drawing.Size(57, 13)
        Me.lbContact4FirstName.TabIndex = 360
        Me.lbContact4FirstName.Text = "First Name"
        '
        'lbContact4Email
        '
        Me.lbContact4Email.AutoSize = True
        Me.lbContact4Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact4Email.ForeColor = System.Drawing.Color.Black
        Me.lbContact4Email.Location = New System.Drawing.Point(358, 119)
        Me.lbContact4Email.Name = "lbContact4Email"
        Me.lbContact4Email.Size = New System.Drawing.Size(32, 13)
        Me.lbContact4Email.TabIndex = 367
        Me.lbContact4Email.Text = "Email"
        '
        'btnSendContact4Email
        '
        Me.btnSendContact4Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendContact4Email.ForeColor = System.Drawing.Color.Black
        Me.btnSendContact4Email.Location = New System.Drawing.Point(554, 116)
        Me.btnSendContact4Email.Name = "btnSendContact4Email"
        Me.btnSendContact4Email.Size = New System.Drawing.Size(40, 23)
        Me.btnSendContact4Email.TabIndex = 502
        Me.btnSendContact4Email.Text = "Send"
        Me.btnSendContact4Email.UseVisualStyleBackColor = True
        '
        'tbContact4Tel
        '
        Me.tbContact4Tel.Location = New System.Drawing.Point(390, 156)
        Me.tbContact4Tel.MaxLength = 15
        Me.tbContact4Tel.Name = "tbContact4Tel"
        Me.tbContact4Tel.Size = New System.Drawing.Size(204, 20)
        Me.tbContact4Tel.TabIndex = 11
        '
        'tbContact4Email
        '
        Me.tbContact4Email.Location = New System.Drawing.Point(390, 116)
        Me.tbContact4Email.MaxLength = 50
        Me.tbContact4Email.Name = "tbContact4Email"
        Me.tbContact4Email.Size = New System.Drawing.Size(142, 20)
        Me.tbContact4Email.TabIndex = 9
        '
        'tbContact4LastName
        '
        Me.tbContact4LastName.Location = New System.Drawing.Point(390, 76)
        Me.tbContact4LastName.MaxLength = 50
        Me.tbContact4LastName.Name = "tbContact4LastName"
        Me.tbContact4LastName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact4LastName.TabIndex = 7
        '
        'tbContact4Mob
        '
        Me.tbContact4Mob.Location = New System.Drawing.Point(390, 96)
        Me.tbContact4Mob.MaxLength = 15
        Me.tbContact4Mob.Name = "tbContact4Mob"
        Me.tbContact4Mob.Size = New System.Drawing.Size(204, 20)
        Me.tbContact4Mob.TabIndex = 8
        '
        'lbErrContact4Email
        '
        Me.lbErrContact4Email.AutoSize = True
        Me.lbErrContact4Email.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact4Email.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact4Email.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact4Email.Location = New System.Drawing.Point(527, 117)
        Me.lbErrContact4Email.Name = "lbErrContact4Email"
        Me.lbErrContact4Email.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact4Email.TabIndex = 371
        Me.lbErrContact4Email.Text = "*"
        '
        'lbErrContact4Tel
        '
        Me.lbErrContact4Tel.AutoSize = True
        Me.lbErrContact4Tel.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact4Tel.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact4Tel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact4Tel.Location = New System.Drawing.Point(589, 159)
        Me.lbErrContact4Tel.Name = "lbErrContact4Tel"
        Me.lbErrContact4Tel.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact4Tel.TabIndex = 369
        Me.lbErrContact4Tel.Text = "*"
        '
        'lbErrContact4Mob
        '
        Me.lbErrContact4Mob.AutoSize = True
        Me.lbErrContact4Mob.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact4Mob.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact4Mob.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact4Mob.Location = New System.Drawing.Point(589, 98)
        Me.lbErrContact4Mob.Name = "lbErrContact4Mob"
        Me.lbErrContact4Mob.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact4Mob.TabIndex = 370
        Me.lbErrContact4Mob.Text = "*"
        '
        'lbContactOtherDetails
        '
        Me.lbContactOtherDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContactOtherDetails.ForeColor = System.Drawing.Color.Black
        Me.lbContactOtherDetails.Location = New System.Drawing.Point(25, 10)
        Me.lbContactOtherDetails.Name = "lbContactOtherDetails"
        Me.lbContactOtherDetails.Size = New System.Drawing.Size(270, 13)
        Me.lbContactOtherDetails.TabIndex = 346
        Me.lbContactOtherDetails.Text = "Other Contacts"
        Me.lbContactOtherDetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbContact3JobTitle
        '
        Me.lbContact3JobTitle.AutoSize = True
        Me.lbContact3JobTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact3JobTitle.ForeColor = System.Drawing.Color.Black
        Me.lbContact3JobTitle.Location = New System.Drawing.Point(20, 139)
        Me.lbContact3JobTitle.Name = "lbContact3JobTitle"
        Me.lbContact3JobTitle.Size = New System.Drawing.Size(47, 13)
        Me.lbContact3JobTitle.TabIndex = 356
        Me.lbContact3JobTitle.Text = "Job Title"
        '
        'tbContact3FirstName
        '
        Me.tbContact3FirstName.Location = New System.Drawing.Point(67, 56)
        Me.tbContact3FirstName.MaxLength = 50
        Me.tbContact3FirstName.Name = "tbContact3FirstName"
        Me.tbContact3FirstName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact3FirstName.TabIndex = 0
        '
        'tbContact3JobTitle
        '
        Me.tbContact3JobTitle.Location = New System.Drawing.Point(67, 136)
        Me.tbContact3JobTitle.MaxLength = 50
        Me.tbContact3JobTitle.Name = "tbContact3JobTitle"
        Me.tbContact3JobTitle.Size = New System.Drawing.Size(142, 20)
        Me.tbContact3JobTitle.TabIndex = 4
        '
        'lbContact3LastName
        '
        Me.lbContact3LastName.AutoSize = True
        Me.lbContact3LastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact3LastName.ForeColor = System.Drawing.Color.Black
        Me.lbContact3LastName.Location = New System.Drawing.Point(9, 79)
        Me.lbContact3LastName.Name = "lbContact3LastName"
        Me.lbContact3LastName.Size = New System.Drawing.Size(58, 13)
        Me.lbContact3LastName.TabIndex = 309
        Me.lbContact3LastName.Text = "Last Name"
        '
        'lbContact3Tel
        '
        Me.lbContact3Tel.AutoSize = True
        Me.lbContact3Tel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact3Tel.ForeColor = System.Drawing.Color.Black
        Me.lbContact3Tel.Location = New System.Drawing.Point(45, 159)
        Me.lbContact3Tel.Name = "lbContact3Tel"
        Me.lbContact3Tel.Size = New System.Drawing.Size(22, 13)
        Me.lbContact3Tel.TabIndex = 349
        Me.lbContact3Tel.Text = "Tel"
        '
        'lbUpdateDetailsOther
        '
        Me.lbUpdateDetailsOther.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbUpdateDetailsOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUpdateDetailsOther.ForeColor = System.Drawing.Color.Gray
        Me.lbUpdateDetailsOther.Location = New System.Drawing.Point(3, 336)
        Me.lbUpdateDetailsOther.Name = "lbUpdateDetailsOther"
        Me.lbUpdateDetailsOther.Size = New System.Drawing.Size(604, 15)
        Me.lbUpdateDetailsOther.TabIndex = 326
        Me.lbUpdateDetailsOther.Text = "Label37"
        Me.lbUpdateDetailsOther.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbContact3Mob
        '
        Me.lbContact3Mob.AutoSize = True
        Me.lbContact3Mob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact3Mob.ForeColor = System.Drawing.Color.Black
        Me.lbContact3Mob.Location = New System.Drawing.Point(29, 99)
        Me.lbContact3Mob.Name = "lbContact3Mob"
        Me.lbContact3Mob.Size = New System.Drawing.Size(38, 13)
        Me.lbContact3Mob.TabIndex = 350
        Me.lbContact3Mob.Text = "Mobile"
        '
        'lbContact3FirstName
        '
        Me.lbContact3FirstName.AutoSize = True
        Me.lbContact3FirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact3FirstName.ForeColor = System.Drawing.Color.Black
        Me.lbContact3FirstName.Location = New System.Drawing.Point(10, 59)
        Me.lbContact3FirstName.Name = "lbContact3FirstName"
        Me.lbContact3FirstName.Size = New System.Drawing.Size(57, 13)
        Me.lbContact3FirstName.TabIndex = 310
        Me.lbContact3FirstName.Text = "First Name"
        '
        'lbContact3Email
        '
        Me.lbContact3Email.AutoSize = True
        Me.lbContact3Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbContact3Email.ForeColor = System.Drawing.Color.Black
        Me.lbContact3Email.Location = New System.Drawing.Point(35, 119)
        Me.lbContact3Email.Name = "lbContact3Email"
        Me.lbContact3Email.Size = New System.Drawing.Size(32, 13)
        Me.lbContact3Email.TabIndex = 351
        Me.lbContact3Email.Text = "Email"
        '
        'btnSendContact3Email
        '
        Me.btnSendContact3Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendContact3Email.ForeColor = System.Drawing.Color.Black
        Me.btnSendContact3Email.Location = New System.Drawing.Point(231, 116)
        Me.btnSendContact3Email.Name = "btnSendContact3Email"
        Me.btnSendContact3Email.Size = New System.Drawing.Size(40, 23)
        Me.btnSendContact3Email.TabIndex = 501
        Me.btnSendContact3Email.Text = "Send"
        Me.btnSendContact3Email.UseVisualStyleBackColor = True
        '
        'tbContact3Tel
        '
        Me.tbContact3Tel.Location = New System.Drawing.Point(67, 156)
        Me.tbContact3Tel.MaxLength = 15
        Me.tbContact3Tel.Name = "tbContact3Tel"
        Me.tbContact3Tel.Size = New System.Drawing.Size(204, 20)
        Me.tbContact3Tel.TabIndex = 5
        '
        'tbContact3Email
        '
        Me.tbContact3Email.Location = New System.Drawing.Point(67, 116)
        Me.tbContact3Email.MaxLength = 50
        Me.tbContact3Email.Name = "tbContact3Email"
        Me.tbContact3Email.Size = New System.Drawing.Size(142, 20)
        Me.tbContact3Email.TabIndex = 3
        '
        'tbContact3LastName
        '
        Me.tbContact3LastName.Location = New System.Drawing.Point(67, 76)
        Me.tbContact3LastName.MaxLength = 50
        Me.tbContact3LastName.Name = "tbContact3LastName"
        Me.tbContact3LastName.Size = New System.Drawing.Size(116, 20)
        Me.tbContact3LastName.TabIndex = 1
        '
        'tbContact3Mob
        '
        Me.tbContact3Mob.Location = New System.Drawing.Point(67, 96)
        Me.tbContact3Mob.MaxLength = 15
        Me.tbContact3Mob.Name = "tbContact3Mob"
        Me.tbContact3Mob.Size = New System.Drawing.Size(204, 20)
        Me.tbContact3Mob.TabIndex = 2
        '
        'lbErrContact3Email
        '
        Me.lbErrContact3Email.AutoSize = True
        Me.lbErrContact3Email.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact3Email.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact3Email.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact3Email.Location = New System.Drawing.Point(204, 117)
        Me.lbErrContact3Email.Name = "lbErrContact3Email"
        Me.lbErrContact3Email.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact3Email.TabIndex = 355
        Me.lbErrContact3Email.Text = "*"
        '
        'lbErrContact3Tel
        '
        Me.lbErrContact3Tel.AutoSize = True
        Me.lbErrContact3Tel.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact3Tel.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact3Tel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact3Tel.Location = New System.Drawing.Point(266, 159)
        Me.lbErrContact3Tel.Name = "lbErrContact3Tel"
        Me.lbErrContact3Tel.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact3Tel.TabIndex = 353
        Me.lbErrContact3Tel.Text = "*"
        '
        'lbErrContact3Mob
        '
        Me.lbErrContact3Mob.AutoSize = True
        Me.lbErrContact3Mob.Font = New System.Drawing.Font("KaiTi", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbErrContact3Mob.ForeColor = System.Drawing.Color.Red
        Me.lbErrContact3Mob.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbErrContact3Mob.Location = New System.Drawing.Point(266, 98)
        Me.lbErrContact3Mob.Name = "lbErrContact3Mob"
        Me.lbErrContact3Mob.Size = New System.Drawing.Size(20, 20)
        Me.lbErrContact3Mob.TabIndex = 354
        Me.lbErrContact3Mob.Text = "*"
        '
        'pbHelp04
        '
        Me.pbHelp04.Image = My.Resources.Resources.help_16x16
        Me.pbHelp04.Location = New System.Drawing.Point(573, 318)
        Me.pbHelp04.Name = "pbHelp04"
        Me.pbHelp04.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp04.TabIndex = 333
        Me.pbHelp04.TabStop = False
        '
        'tpPurchases
        '
        Me.tpPurchases.BackColor = System.Drawing.Color.White
        Me.tpPurchases.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPurchases.Controls.Add(Me.btnPurchaseDel)
        Me.tpPurchases.Controls.Add(Me.lbTotalPurchasedValue)
        Me.tpPurchases.Controls.Add(Me.lbTotalPurchasedText)
        Me.tpPurchases.Controls.Add(Me.lbPurchStatus)
        Me.tpPurchases.Controls.Add(Me.llCompany6)
        Me.tpPurchases.Controls.Add(Me.llSecondaryContact6)
        Me.tpPurchases.Controls.Add(Me.llPrimaryContact6)
        Me.tpPurchases.Controls.Add(Me.btnPurchaseAdd)
        Me.tpPurchases.Controls.Add(Me.pbHelp29)
        Me.tpPurchases.Controls.Add(Me.lvPurchases)
        Me.tpPurchases.Controls.Add(Me.lbPurchaseDetails)
        Me.tpPurchases.Location = New System.Drawing.Point(4, 22)
        Me.tpPurchases.Name = "tpPurchases"
        Me.tpPurchases.Size = New System.Drawing.Size(612, 356)
        Me.tpPurchases.TabIndex = 5
        Me.tpPurchases.Text = "Purchases"
        '
        'btnPurchaseDel
        '
        Me.btnPurchaseDel.ForeColor = System.Drawing.Color.Black
        Me.btnPurchaseDel.Image = My.Resources.Resources.delete_16x16
        Me.btnPurchaseDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPurchaseDel.Location = New System.Drawing.Point(67, 327)
        Me.btnPurchaseDel.Name = "btnPurchaseDel"
        Me.btnPurchaseDel.Size = New System.Drawing.Size(56, 25)
        Me.btnPurchaseDel.TabIndex = 345
        Me.btnPurchaseDel.Text = "Del "
        Me.btnPurchaseDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPurchaseDel.UseVisualStyleBackColor = True
        '
        'lbTotalPurchasedValue
        '
        Me.lbTotalPurchasedValue.ForeColor = System.Drawing.Color.Black
        Me.lbTotalPurchasedValue.Location = New System.Drawing.Point(514, 333)
        Me.lbTotalPurchasedValue.Name = "lbTotalPurchasedValue"
        Me.lbTotalPurchasedValue.Size = New System.Drawing.Size(62, 13)
        Me.lbTotalPurchasedValue.TabIndex = 344
        Me.lbTotalPurchasedValue.Text = "Total"
        Me.lbTotalPurchasedValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPurchasedText
        '
        Me.lbTotalPurchasedText.AutoSize = True
        Me.lbTotalPurchasedText.ForeColor = System.Drawing.Color.Black
        Me.lbTotalPurchasedText.Location = New System.Drawing.Point(409, 333)
        Me.lbTotalPurchasedText.Name = "lbTotalPurchasedText"
        Me.lbTotalPurchasedText.Size = New System.Drawing.Size(104, 13)
        Me.lbTotalPurchasedText.TabIndex = 343
        Me.lbTotalPurchasedText.Text = "Total Purchased:"
        '
        'lbPurchStatus
        '
        Me.lbPurchStatus.AutoSize = True
        Me.lbPurchStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPurchStatus.ForeColor = System.Drawing.Color.Black
        Me.lbPurchStatus.Location = New System.Drawing.Point(5, 34)
        Me.lbPurchStatus.Name = "lbPurchStatus"
        Me.lbPurchStatus.Size = New System.Drawing.Size(45, 13)
        Me.lbPurchStatus.TabIndex = 335
        Me.lbPurchStatus.Text = "Label67"
        '
        'llCompany6
        '
        Me.llCompany6.Location = New System.Drawing.Point(312, 4)
        Me.llCompany6.Name = "llCompany6"
        Me.llCompany6.Size = New System.Drawing.Size(300, 13)
        Me.llCompany6.TabIndex = 551
        Me.llCompany6.TabStop = True
        Me.llCompany6.Text = "Company"
        Me.llCompany6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llCompany6.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llSecondaryContact6
        '
        Me.llSecondaryContact6.Location = New System.Drawing.Point(312, 34)
        Me.llSecondaryContact6.Name = "llSecondaryContact6"
        Me.llSecondaryContact6.Size = New System.Drawing.Size(300, 13)
        Me.llSecondaryContact6.TabIndex = 553
        Me.llSecondaryContact6.TabStop = True
        Me.llSecondaryContact6.Text = "Secondary Contact"
        Me.llSecondaryContact6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llSecondaryContact6.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llPrimaryContact6
        '
        Me.llPrimaryContact6.Location = New System.Drawing.Point(312, 19)
        Me.llPrimaryContact6.Name = "llPrimaryContact6"
        Me.llPrimaryContact6.Size = New System.Drawing.Size(300, 13)
        Me.llPrimaryContact6.TabIndex = 552
        Me.llPrimaryContact6.TabStop = True
        Me.llPrimaryContact6.Text = "Primary Contact"
        Me.llPrimaryContact6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llPrimaryContact6.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'btnPurchaseAdd
        '
        Me.btnPurchaseAdd.ForeColor = System.Drawing.Color.Black
        Me.btnPurchaseAdd.Image = My.Resources.Resources.add_16x16
        Me.btnPurchaseAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPurchaseAdd.Location = New System.Drawing.Point(5, 327)
        Me.btnPurchaseAdd.Name = "btnPurchaseAdd"
        Me.btnPurchaseAdd.Size = New System.Drawing.Size(56, 25)
        Me.btnPurchaseAdd.TabIndex = 0
        Me.btnPurchaseAdd.Text = "Add"
        Me.btnPurchaseAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPurchaseAdd.UseVisualStyleBackColor = True
        '
        'pbHelp29
        '
        Me.pbHelp29.Image = My.Resources.Resources.help_16x16
        Me.pbHelp29.Location = New System.Drawing.Point(269, 333)
        Me.pbHelp29.Name = "pbHelp29"
        Me.pbHelp29.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp29.TabIndex = 335
        Me.pbHelp29.TabStop = False
        '
        'lvPurchases
        '
        Me.lvPurchases.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvPurchases.ForeColor = System.Drawing.Color.Black
        Me.lvPurchases.FullRowSelect = True
        Me.lvPurchases.GridLines = True
        Me.lvPurchases.HideSelection = False
        Me.lvPurchases.Location = New System.Drawing.Point(5, 50)
        Me.lvPurchases.Name = "lvPurchases"
        Me.lvPurchases.Size = New System.Drawing.Size(600, 271)
        Me.lvPurchases.TabIndex = 335
        Me.lvPurchases.UseCompatibleStateImageBehavior = False
        Me.lvPurchases.View = System.Windows.Forms.View.Details
        '
        'lbPurchaseDetails
        '
        Me.lbPurchaseDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPurchaseDetails.ForeColor = System.Drawing.Color.Black
        Me.lbPurchaseDetails.Location = New System.Drawing.Point(25, 10)
        Me.lbPurchaseDetails.Name = "lbPurchaseDetails"
        Me.lbPurchaseDetails.Size = New System.Drawing.Size(270, 13)
        Me.lbPurchaseDetails.TabIndex = 339
        Me.lbPurchaseDetails.Text = "Purchases"
        Me.lbPurchaseDetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDocuments
        '
        Me.tpDocuments.BackColor = System.Drawing.Color.White
        Me.tpDocuments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDocuments.Controls.Add(Me.btnFileDel)
        Me.tpDocuments.Controls.Add(Me.llCompany5)
        Me.tpDocuments.Controls.Add(Me.llSecondaryContact5)
        Me.tpDocuments.Controls.Add(Me.llPrimaryContact5)
        Me.tpDocuments.Controls.Add(Me.lbDocStatus)
        Me.tpDocuments.Controls.Add(Me.btnView)
        Me.tpDocuments.Controls.Add(Me.pbHelp05)
        Me.tpDocuments.Controls.Add(Me.btnFileAdd)
        Me.tpDocuments.Controls.Add(Me.lvDocuments)
        Me.tpDocuments.Controls.Add(Me.lbDocumentDetails)
        Me.tpDocuments.Location = New System.Drawing.Point(4, 22)
        Me.tpDocuments.Name = "tpDocuments"
        Me.tpDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDocuments.Size = New System.Drawing.Size(612, 356)
        Me.tpDocuments.TabIndex = 4
        Me.tpDocuments.Text = "Documents"
        '
        'btnFileDel
        '
        Me.btnFileDel.ForeColor = System.Drawing.Color.Black
        Me.btnFileDel.Image = My.Resources.Resources.delete_16x16
        Me.btnFileDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFileDel.Location = New System.Drawing.Point(422, 326)
        Me.btnFileDel.Name = "btnFileDel"
        Me.btnFileDel.Size = New System.Drawing.Size(77, 25)
        Me.btnFileDel.TabIndex = 554
        Me.btnFileDel.Text = "Del File"
        Me.btnFileDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFileDel.UseVisualStyleBackColor = True
        '
        'llCompany5
        '
        Me.llCompany5.Location = New System.Drawing.Point(312, 4)
        Me.llCompany5.Name = "llCompany5"
        Me.llCompany5.Size = New System.Drawing.Size(300, 13)
        Me.llCompany5.TabIndex = 551
        Me.llCompany5.TabStop = True
        Me.llCompany5.Text = "Company"
        Me.llCompany5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llCompany5.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llSecondaryContact5
        '
        Me.llSecondaryContact5.Location = New System.Drawing.Point(312, 34)
        Me.llSecondaryContact5.Name = "llSecondaryContact5"
        Me.llSecondaryContact5.Size = New System.Drawing.Size(300, 13)
        Me.llSecondaryContact5.TabIndex = 553
        Me.llSecondaryContact5.TabStop = True
        Me.llSecondaryContact5.Text = "Secondary Contact"
        Me.llSecondaryContact5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llSecondaryContact5.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llPrimaryContact5
        '
        Me.llPrimaryContact5.Location = New System.Drawing.Point(312, 19)
        Me.llPrimaryContact5.Name = "llPrimaryContact5"
        Me.llPrimaryContact5.Size = New System.Drawing.Size(300, 13)
        Me.llPrimaryContact5.TabIndex = 552
        Me.llPrimaryContact5.TabStop = True
        Me.llPrimaryContact5.Text = "Primary Contact"
        Me.llPrimaryContact5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.llPrimaryContact5.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'lbDocStatus
        '
        Me.lbDocStatus.AutoSize = True
        Me.lbDocStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDocStatus.ForeColor = System.Drawing.Color.Black
        Me.lbDocStatus.Location = New System.Drawing.Point(6, 331)
        Me.lbDocStatus.Name = "lbDocStatus"
        Me.lbDocStatus.Size = New System.Drawing.Size(45, 13)
        Me.lbDocStatus.TabIndex = 3
        Me.lbDocStatus.Text = "Label67"
        '
        'btnView
        '
        Me.btnView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.ForeColor = System.Drawing.Color.Black
        Me.btnView.Location = New System.Drawing.Point(336, 327)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(80, 23)
        Me.btnView.TabIndex = 2
        Me.btnView.Text = "Change View"
        Me.btnView.UseVisualStyleBackColor = True
        '
        'pbHelp05
        '
        Me.pbHelp05.Image = My.Resources.Resources.help_16x16
        Me.pbHelp05.Location = New System.Drawing.Point(588, 329)
        Me.pbHelp05.Name = "pbHelp05"
        Me.pbHelp05.Size = New System.Drawing.Size(16, 16)
        Me.pbHelp05.TabIndex = 333
        Me.pbHelp05.TabStop = False
        '
        'btnFileAdd
        '
        Me.btnFileAdd.ForeColor = System.Drawing.Color.Black
        Me.btnFileAdd.Image = My.Resources.Resources.file_add_16x16
        Me.btnFileAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFileAdd.Location = New System.Drawing.Point(505, 326)
        Me.btnFileAdd.Name = "btnFileAdd"
        Me.btnFileAdd.Size = New System.Drawing.Size(77, 25)
        Me.btnFileAdd.TabIndex = 0
        Me.btnFileAdd.Text = "Add File"
        Me.btnFileAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFileAdd.UseVisualStyleBackColor = True
        '
        'lvDocuments
        '
        Me.lvDocuments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvDocuments.HideSelection = False
        Me.lvDocuments.Location = New System.Drawing.Point(5, 56)
        Me.lvDocuments.Name = "lvDocuments"
        Me.lvDocuments.Size = New System.Drawing.Size(601, 264)
        Me.lvDocuments.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvDocuments.TabIndex = 0
        Me.lvDocuments.TileSize = New System.Drawing.Size(275, 70)
        Me.lvDocuments.UseCompatibleStateImageBehavior = False
        Me.lvDocuments.View = System.Windows.Forms.View.Tile
        '
        'lbDocumentDetails
        '
        Me.lbDocumentDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDocumentDetails.ForeColor = System.Drawing.Color.Black
        Me.lbDocumentDetails.Location = New System.Drawing.Point(25, 10)
        Me.lbDocumentDetails.Name = "lbDocumentDetails"
        Me.lbDocumentDetails.Size = New System.Drawing.Size(270, 13)
        Me.lbDocumentDetails.TabIndex = 335
        Me.lbDocumentDetails.Text = "Documents"
        Me.lbDocumentDetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SimplifiedCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1236, 515)
        Me.Controls.Add(Me.tcContacts)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnExportLayout)
        Me.Name = "SimplifiedCompany"
        Me.Text = "SimplifiedCompany"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.tcContacts.ResumeLayout(False)
        Me.tpCompany.ResumeLayout(False)
        Me.tpCompany.PerformLayout()
        CType(Me.pbHelp01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPrimaryContact.ResumeLayout(False)
        Me.tpPrimaryContact.PerformLayout()
        CType(Me.pbHelp02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSecondaryContact.ResumeLayout(False)
        Me.tpSecondaryContact.PerformLayout()
        CType(Me.pbHelp03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpOtherContacts.ResumeLayout(False)
        Me.tpOtherContacts.PerformLayout()
        CType(Me.pbHelp04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPurchases.ResumeLayout(False)
        Me.tpPurchases.PerformLayout()
        CType(Me.pbHelp29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDocuments.ResumeLayout(False)
        Me.tpDocuments.PerformLayout()
        CType(Me.pbHelp05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
