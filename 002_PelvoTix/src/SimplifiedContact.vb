' Declares the controls of a Windows Forms form with a documents tab page, namely a list view,
' buttons, link labels, labels and a help picture box, along with five integer fields for tab
' indexes.
Option Explicit On
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SimplifiedContact
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class handle these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents lbPurchaseDetails As System.Windows.Forms.Label
    Friend WithEvents tpDocuments As System.Windows.Forms.TabPage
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

    ''' <summary>
    ''' Each holds a tab index as a plain Integer and is zero until assigned.
    ''' </summary>
    Private g_iCompanyTabIndex As Integer
    Private g_iPrimaryContactTabIndex As Integer
    Private g_iSecondaryContactTabIndex As Integer
    Private g_iOtherContactsTabIndex As Integer
    Private g_idocumentsTabIndex As Integer

End Class
