' Designer-generated part of a Windows form that holds references to a purchases list, a documents
' tab with file buttons and link labels, and five per-instance integer fields holding tab indices
' for the company, primary contact, secondary contact, other contacts and documents tabs.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ComprehensiveContactBased ' AS A FORM OF CONTACT LEVEL DATABASE, EACH CONTACT GIVES REFERENCE DATA WHICH LINKS TO THEIR RESPECTIVE Company Level Database.
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles receive this list view's events, such as
    ''' selection changes.
    ''' </summary>
    Friend WithEvents lvPurchases As System.Windows.Forms.ListView
    Friend WithEvents lbPurchaseDetails As System.Windows.Forms.Label
    Friend WithEvents tpDocuments As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Being WithEvents, these buttons' Click events can be bound with Handles clauses rather than
    ''' AddHandler calls.
    ''' </summary>
    Friend WithEvents btnFileDel As System.Windows.Forms.Button
    Friend WithEvents llCompany5 As System.Windows.Forms.LinkLabel
    Friend WithEvents llSecondaryContact5 As System.Windows.Forms.LinkLabel
    Friend WithEvents llPrimaryContact5 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbDocStatus As System.Windows.Forms.Label
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents pbHelp05 As System.Windows.Forms.PictureBox
    Friend WithEvents btnFileAdd As System.Windows.Forms.Button
    Friend WithEvents lvDocuments As System.Windows.Forms.ListView
    Friend WithEvents lbDocumentDetails As System.Windows.Forms.Label

#Region "CLASS-WIDE DECLARATION"

    ''' <summary>
    ''' Instance fields, so each open form keeps its own tab positions and separate instances never
    ''' share them.
    ''' </summary>
    Private g_iCompanyTabIndex As Integer
    Private g_iPrimaryContactTabIndex As Integer
    Private g_iSecondaryContactTabIndex As Integer
    Private g_iOtherContactsTabIndex As Integer
    Private g_idocumentsTabIndex As Integer

#End Region

End Class
