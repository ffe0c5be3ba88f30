' One part of a designer-marked partial Windows Form, declaring labels, text boxes and a button
' for company email, telephone and fax, plus integer fields for tab control indexes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SimplifiedCompany
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in this partial class bind to these controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents lbDocumentDetails As System.Windows.Forms.Label
    Friend WithEvents lbErrCompanyEmail As System.Windows.Forms.Label
    Friend WithEvents lbTel As System.Windows.Forms.Label
    Friend WithEvents lbFax As System.Windows.Forms.Label
    Friend WithEvents lbErrCompanyTel As System.Windows.Forms.Label
    Friend WithEvents lbErrCompanyFax As System.Windows.Forms.Label
    Friend WithEvents lbEmail As System.Windows.Forms.Label
    Friend WithEvents btnSendCompanyEmail As System.Windows.Forms.Button
    Friend WithEvents tbCompanyEmail As System.Windows.Forms.TextBox
    Friend WithEvents tbCompanyFax As System.Windows.Forms.TextBox
    Friend WithEvents tbCompanyTel As System.Windows.Forms.TextBox

#Region "Declare Public Variables for Tab Control Indexes"
    ''' <summary>
    ''' Like any Integer field, each starts at 0 until assigned.
    ''' </summary>
    Private g_iCompanyTabIndex As Integer
    Private g_iPrimaryContactTabIndex As Integer
    Private g_iSecondaryContactTabIndex As Integer
    Private g_iOtherContactsTabIndex As Integer
    Private g_idocumentsTabIndex As Integer
#End Region

End Class
