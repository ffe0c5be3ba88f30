''' <summary>
''' Records that contact was made with the current company. The user picks a method and a date and
''' types details of the conversation. Load resets the form and sets DateLastContacted to empty. The
''' update click then checks the detail text and writes the last-contact date to the Companies row
''' keyed by VIPCRM.CompanyID, using the shared connection. Only if that write succeeds does it set
''' DateLastContacted, add a note and close the form, so the property stays empty if no update
''' succeeded.
''' </summary>
Public Class frmContactMade

    Private m_DateLastContacted As String
    Public Property DateLastContacted() As String
        Get
            Return m_DateLastContacted
        End Get
        Set(ByVal value As String)
            m_DateLastContacted = value
        End Set
    End Property

    ''' <summary>
    ''' Runs the shared form setup when the window handle is created, which happens before Load.
    ''' </summary>
    Private Sub frmContactMade_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        VIPCRM.SetupForm(Me)
    End Sub

    Private Sub frmContactMade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Text = "PelvoTix: Contact made"
        cbContactMethod.Text = "Phone"
        ssStatus.Text = "Enter a contact method and details of the conversation"

        ' Clears any earlier value so that closing the form without an update leaves the property
        ' empty for the caller.
        DateLastContacted = ""

        dtpDate.Value = Now()

        SetToolTips()

        Activate()

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        ' Text made only of spaces counts as empty; the box is tinted with the error colour until
        ' valid text is entered.
        If Trim(tbContactDetail.Text) = "" Then
            ssStatus.Text = "Please enter details of the contact"
            tbContactDetail.BackColor = My.Settings.ColorTextBoxError
            Exit Sub
        Else
            tbContactDetail.BackColor = Color.White
        End If

        Dim selDate As Date = dtpDate.Value

        Dim cmdTemp As New OleDb.OleDbCommand

        ' OleDb ignores the parameter names and binds the values by position, so the AddWithValue
        ' calls must stay in the same order as the question marks.
        cmdTemp.CommandText = "UPDATE Companies SET CLastContactDate = ?,CUpdateTime = ?, CUpdateUsername = ? WHERE CID = ?"
        cmdTemp.Parameters.AddWithValue("@CLastContactDate", selDate.ToShortDateString())
        cmdTemp.Parameters.AddWithValue("@CUpdateTime", Now.ToString)
        cmdTemp.Parameters.AddWithValue("@CUpdateUsername", VIPCRM.Username)
        cmdTemp.Parameters.AddWithValue("@CID", VIPCRM.CompanyID)
        cmdTemp.Connection = VIPCRM.cnn1

        Try
            ' The shared connection must be closed when this runs; Finally closes it again even
            ' after a failure.
            VIPCRM.cnn1.Open()
            cmdTemp.ExecuteNonQuery()
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Failure to update when contact was last contacted: " & VIPCRM.CompanyID & " : " & VIPCRM.Company, cmdTemp.CommandText, ex)
            Exit Sub
        Finally
            VIPCRM.cnn1.Close()
        End Try


        ' This runs only when the update above succeeded, because the Catch exits the Sub.
        DateLastContacted = Format(selDate, "dd-MMM-yy")

        ' The note repeats the same dd-MMM-yy date and the chosen contact method, followed by the
        ' detail text.
        VIPCRM.AddNote("Contact made on: " & Format(selDate, "dd-MMM-yy") & " by " & cbContactMethod.Text & ": " & tbContactDetail.Text, 1, "SYSTEM", "UNKNOWN")

        Me.Close()

    End Sub

    Private Sub pbHelp16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHelp16.Click
        VIPCRM.DisplayHelp("16")
    End Sub

    '-----------------------------------------------------------------------------------------------------
    '---FUNCTION_BLOCK_HEADER------------------------------------------------------------------------
    '
    'NAME: SetToolTips
    'INPUTS: NONE
    'RETURNS: NONE
    'PURPOSE: SET TOOLTIPS FOR OBJECTS IN FORM
    'ASSUMPTIONS: NONE
    'EFFECTS: NONE
    'NOTES: NONE
    '
    '---END_FUNCTION_BLOCK_HEADER---------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------
    Private Sub SetToolTips()

        ' Tooltips are removed before the setting is checked, so turning tooltips off also clears
        ' any that were set earlier on the shared ToolTip.
        VIPCRM.g_ToolTip.RemoveAll()

        If Not (My.Settings.ToolTips) Then
            Exit Sub
        End If

        VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix: Communication with Contact" & vbNewLine

        VIPCRM.g_ToolTip.SetToolTip(cbContactMethod, "Establishes the form of the communication" & vbNewLine & "made with the contact.")
        VIPCRM.g_ToolTip.SetToolTip(dtpDate, "The date of the communication.")
        VIPCRM.g_ToolTip.SetToolTip(tbContactDetail, "Brief details of the communication. This is" & vbNewLine & "added to the contacts notes.")
        VIPCRM.g_ToolTip.SetToolTip(btnUpdate, "Applies the communication details to the contact")

    End Sub

End Class
