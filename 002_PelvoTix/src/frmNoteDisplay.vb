Public Class frmNoteDisplay

    Dim g_strNoteID As String
    ''' <summary>
    ''' Only "COMPANY" is handled when loading, so callers must set NoteType, and NoteID, before the
    ''' form loads.
    ''' </summary>
    Dim g_strNoteType As String = "Supplier"

    Property NoteID() As String
        Set(ByVal value As String)
            g_strNoteID = value
        End Set
        Get
            Return g_strNoteID
        End Get
    End Property

    Property NoteType() As String
        Set(ByVal value As String)
            g_strNoteType = value
        End Set
        Get
            Return g_strNoteType
        End Get
    End Property

    Private Sub frmNoteDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets up the form on the forms MDI Container.
        VIPCRM.SetupForm(Me)
        LoadNote()
        Call SetToolTips()
        Me.Activate()

    End Sub

    Private Sub LoadNote()
        ' Get note data for the appropriate note and display it on the form
        Dim strSQL As String = ""
        Dim dtNoteDT As Date
        Dim strNoteDate As String
        Dim strNoteUser As String

        Select Case NoteType
            Case "COMPANY"
                strSQL = "SELECT * FROM CompanyNotes WHERE CNID = ?"
                Me.Text = "PelvoTix: Displaying note for " & VIPCRM.Company
            Case Else
                VIPCRM.g_frmError.ErrorMsg("Invalid note type passed to Display Note:" & NoteType)
        End Select
        Dim cmd As OleDb.OleDbCommand
        Dim drNote As OleDb.OleDbDataReader

        cmd = New OleDb.OleDbCommand(strSQL, VIPCRM.cnn1)
        ' OLE DB binds parameters by position to the ? placeholder, so the name given here is not
        ' used for matching.
        cmd.Parameters.AddWithValue("@CNID", NoteID)

        VIPCRM.cnn1.Open()
        Try
            drNote = cmd.ExecuteReader
            If drNote.Read() Then
                Select Case NoteType
                    Case "COMPANY"
                        tbNoteDetail.Text = VIPCRM.DBValueCheck(drNote.Item(drNote.GetOrdinal("CNDetail")).ToString)
                        ' The stored value goes through its string form to a Date, so it is read
                        ' back using the current culture's date format.
                        dtNoteDT = drNote.Item(drNote.GetOrdinal("CNTakenDateTime")).ToString
                        strNoteUser = VIPCRM.GetFullNameForUser(drNote.Item(drNote.GetOrdinal("CNUser")).ToString)
                        ' Shows the day, short month name and two-digit year, then the time on a
                        ' 24-hour clock.
                        strNoteDate = dtNoteDT.ToString("dd-MMM-yy") & " at " & dtNoteDT.ToString("HH:mm")
                        lbNoteInfo.Text = "Note taken on: " & strNoteDate & " By " & strNoteUser
                    Case Else
                        VIPCRM.g_frmError.ErrorMsg("Invalid note type passed to display note: " & NoteType)
                End Select

            End If
            drNote.Close()
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to load note to display", strSQL, ex)
        Finally
            ' Close the connection that was opened for this query.
            VIPCRM.cnn1.Close()
        End Try

    End Sub

    Private Sub btnEmailNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailNote.Click
        ' Email the contents of the note
        ' Load note into a string
        Dim strNote As String
        strNote = Trim(tbNoteDetail.Text)
        ' A mailto body is URL-encoded: each line break becomes a carriage return (%0D), and
        ' characters such as & or # no longer cut the body short.
        strNote = Uri.EscapeDataString(strNote.Replace(vbNewLine, vbCr))

        Try
            ' Opens whatever program is registered for mailto links; a failure to start it is
            ' caught below.
            Process.Start("mailto:?body=" & Trim(strNote))
        Catch ex As Exception
            MessageBox.Show("Invalid email address", "Cannot email supplier", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub pbHelp20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHelp20.Click
        VIPCRM.DisplayHelp("20")
    End Sub

    Private Sub SetToolTips()
        ' Creates the tooltips used on the form
        Call VIPCRM.g_ToolTip.RemoveAll()

        ' The shared tooltip is cleared before this check, so switching tooltips off also removes
        ' any set earlier.
        If My.Settings.ToolTips = False Then Exit Sub

        ' Form Help ToolTip
        VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix: Display a Note for a Contact" & vbNewLine
        VIPCRM.g_ToolTip.SetToolTip(tbNoteDetail, _
            "Details of the note are here. These cannot be updated")

    End Sub

End Class
