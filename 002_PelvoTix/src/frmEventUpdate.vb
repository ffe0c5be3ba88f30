Imports System.Data.OleDb
Imports PelvoTix.ModZenteLio

Public Class frmEventUpdate

    ''' <summary>
    ''' Expected values are UPDATE, CANCELLED and COMPLETED. Any other value stops the load with an
    ''' error.
    ''' </summary>
    Private g_strMode As String = "UPDATE"
    Private g_strAllocatedTo As String
    Private g_strRaisedBy As String
    Private g_bUpdateAllowed As Boolean

    Public Property Mode() As String
        Get
            Return g_strMode
        End Get
        Set(value As String)
            g_strMode = value
        End Set
    End Property
    Public Property AllocatedTo() As String
        Get
            Return g_strAllocatedTo
        End Get
        Set(value As String)
            g_strAllocatedTo = value
        End Set
    End Property

    Public Property RaisedBy() As String
        Get
            Return g_strRaisedBy
        End Get
        Set(value As String)
            g_strRaisedBy = value
        End Set
    End Property

    Public Property UpdateAllowed() As Boolean
        Get
            Return g_bUpdateAllowed
        End Get
        Set(value As Boolean)
            g_bUpdateAllowed = value
        End Set
    End Property

    Private Sub frmEventUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        VIPCRM.SetupForm(Me)
        ssStatus.Text = "" ' clear status bar

        ' Order matters: the allocation list must exist before LoadEventDetails sets its Text, and
        ' RaisedBy and AllocatedTo must be loaded before TestUserAccessLevel compares them.
        LoadEventAllocatedToComboBox()
        LoadEventDetails()
        ' Sets UpdateAllowed, which every Mode branch below reads.
        TestUserAccessLevel()
        Select Case Mode
            Case "UPDATE"

                Me.Text = "PelvoTix: Update event"
                If Not UpdateAllowed Then
                    MessageBox.Show("You have inadequate access to alter this event", "Update refused", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Case "CANCELLED"
                Me.Text = "PelvoTix: Cancel event"
                If Not UpdateAllowed Then
                    MessageBox.Show("You have inadequate access to cancel this event", "Update refused", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Lock off all input fields except for the note
                    cbEventAllocatedTo.Enabled = False
                    dtpEventDate.Enabled = False
                    cbEventTime.Enabled = False
                    cbEventContactMethod.Enabled = False
                    tbEventDetail.Enabled = False
                    cbStatus.Enabled = False
                    tbNote.Enabled = True
                    btnUpdate.Enabled = True
                    tbNote.Select()
                End If

                ' cbStatus decides which status part UpdateEventRecord writes, so this ties the
                ' save to the Cancel mode even though the combo is locked.
                cbStatus.Text = "CANCELLED"
                tbNote.Select()
            Case "COMPLETED"

                Me.Text = "PelvoTix: Event completed"
                If Not UpdateAllowed Then
                    MessageBox.Show("You have inadequate access to complete this event", "Update refused", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Lock off all input fields except for the note
                    cbEventAllocatedTo.Enabled = False
                    dtpEventDate.Enabled = False
                    cbEventTime.Enabled = False
                    cbEventContactMethod.Enabled = False
                    tbEventDetail.Enabled = False
                    cbStatus.Enabled = False
                    tbNote.Enabled = True
                    btnUpdate.Enabled = True
                    tbNote.Select()
                End If

                cbStatus.Text = "COMPLETED"
                tbNote.Select()
            Case Else
                VIPCRM.g_frmError.ErrorMsg("Invalid mode passed: " & Mode)
                Return
        End Select
    End Sub

    Private Sub TestUserAccessLevel()

        ' Admin users may edit any event. Others may edit only events they raised or that are
        ' allocated to them.
        If VIPCRM.AdminUser Then
            UpdateAllowed = True
            Exit Sub
        End If
        ' test to see if raised by or allocated to current user

        If VIPCRM.Username = RaisedBy Then
            UpdateAllowed = True
            Exit Sub
        End If
        If VIPCRM.Username = AllocatedTo Then
            UpdateAllowed = True
            Exit Sub
        End If

        ' otherwise not allowed
        ' Lock off all update controls for this mode
        cbEventAllocatedTo.Enabled = False
        dtpEventDate.Enabled = False
        cbEventTime.Enabled = False
        cbEventContactMethod.Enabled = False
        tbEventDetail.Enabled = False
        cbStatus.Enabled = False
        tbNote.Enabled = False
        btnUpdate.Enabled = False
        UpdateAllowed = False

    End Sub

    Private Sub LoadEventAllocatedToComboBox()

        Dim i As Integer = 0 ' counter for the loop
        cbEventAllocatedTo.Items.Clear()
        If VIPCRM.AdminUser Then
            ' Reads g_Users until it reaches an entry with an empty username, so the array must
            ' end with one.
            Do Until (VIPCRM.g_Users(i).username = "")
                cbEventAllocatedTo.Items.Add(New BSComboType(VIPCRM.g_Users(i).username, VIPCRM.g_Users(i).fullname))
                i += 1
            Loop
        Else
            ' Non-admin users get only themselves in the list, so they can only allocate events to
            ' themselves.
            cbEventAllocatedTo.Items.Add(New BSComboType(VIPCRM.Username, VIPCRM.UserFullName))
        End If
    End Sub

    Private Sub LoadEventDetails()
        Dim strSQL As String = ""
        Dim cmd As OleDbCommand
        Dim dt As DateTime

        strSQL = "SELECT * FROM CompanyEvents WHERE CEID = " & VIPCRM.EventID
        cmd = New OleDbCommand(strSQL, VIPCRM.cnn1)
        VIPCRM.cnn1.Open()
        Dim n As Integer = 0

        Try
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            If dr.Read Then
                ' Sets the shared VIPCRM.CompanyID from the event record as a side effect of
                ' loading.
                VIPCRM.CompanyID = dr(dr.GetOrdinal("CECID")).ToString
                cbEventAllocatedTo.Text = VIPCRM.GetFullNameForUser(VIPCRM.DBValueCheck(dr(dr.GetOrdinal("CEAllocatedTo")).ToString))
                ' Keeps the raw username for the access test, while the combo shows the full name.
                AllocatedTo = dr(dr.GetOrdinal("CEAllocatedTo")).ToString

                RaisedBy = dr(dr.GetOrdinal("CEEventUsernameEntered")).ToString

                tbEventDetail.Text = VIPCRM.DBValueCheck(dr(dr.GetOrdinal("CEDetail")).ToString)
                tbNote.Text = VIPCRM.DBValueCheck(dr(dr.GetOrdinal("CEEventNote")).ToString)

                Dim sEventStart As String
                sEventStart = dr(dr.GetOrdinal("CEEventDateTime")).ToString
                dt = CDate(sEventStart)
                ' Round-trips through the short date string to drop the time part. The time is
                ' shown separately in cbEventTime.
                dtpEventDate.Value = CDate(dt.ToShortDateString)
                ' The time in HH:mm form is matched against the quarter-hour items. A
                ' DropDownList combo only takes the text if it equals one of those items.
                cbEventTime.Text = dt.ToString("HH:mm")

                cbEventContactMethod.Text = VIPCRM.DBValueCheck(dr(dr.GetOrdinal("CEContactMethod")).ToString)

                cbStatus.Text = dr(dr.GetOrdinal("CEStatus")).ToString
            End If
            dr.Close()

        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Failure to load company event details", strSQL, ex)
        Finally
            VIPCRM.cnn1.Close()
        End Try
    End Sub

    Private Sub dtpEventDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpEventDate.ValueChanged
        Dim dayofwk As DayOfWeek
        ' Also fires when LoadEventDetails sets the picker value, so the weekend flag matches the
        ' loaded date.
        dayofwk = dtpEventDate.Value.DayOfWeek
        If dayofwk = DayOfWeek.Saturday Or dayofwk = DayOfWeek.Sunday Then
            lbWeekend.Show()
            lbWeekend.Text = "Weekend!"
        Else
            lbWeekend.Hide()
            lbWeekend.Text = ""
        End If
    End Sub

    Private Sub UpdateEventRecord()

        ' General procedure to update.

        ' 1.) update event record data
        ' 2.) add notes as required:


        Dim cmd As New OleDb.OleDbCommand
        Dim strSQL As String
        Dim strADThlp As String = ""
        ' The value of the selected item (the username) is what is saved as CEAllocatedTo, not the
        ' displayed full name. With none selected the event keeps the allocation it had.
        Dim allocated As BSComboType = cbEventAllocatedTo.SelectedItem
        Dim strEventDateTime As String

        ' Builds the short date, a space, then the combo time plus ":00". For example, 09:15
        ' becomes 09:15:00 after the date.
        strEventDateTime = dtpEventDate.Value.ToShortDateString & _
            " " & cbEventTime.Text & ":00"

        cmd.Parameters.AddWithValue("@AllocatedTo", If(allocated.value, AllocatedTo))
        cmd.Parameters.AddWithValue("@EventDateTime", strEventDateTime)
        cmd.Parameters.AddWithValue("@Detail", tbEventDetail.Text)
        cmd.Parameters.AddWithValue("@ContactMethod", cbEventContactMethod.Text)

        ' Update Event Record
        '' CEEventDateTime  contains the time of the event's execution.
        '' CEEventUsernameEntered captures the user that entered the event
        '' CEAllocatedTo holds the identity of the staff member the event is allocated to
        '' CEEventNote used when table first created and used for additional updates on the way to completion - not addition
        '' CEDetail holds the body of the event description
        '' CEContactMethod holds the contact method - phone/letter etc
        '' CEUpdateUsername is the username of the last update user
        '' CEUpdateTime records the last time an update occurred.
        '' CEStatus is used to record the nature of the state of the event
        ' permit three different update states: Active, Completed and Cancelled.  

        Select Case cbStatus.Text
            ' Each status part ends with a comma, so it sits between CEContactMethod and
            ' CEUpdateUsername, and adds its parameters in placeholder order.
            Case "ACTIVE"
                ' then pick up details from the event note as the body of the note.
                strADThlp = "CEEventNote = ?" & _
                    ",CEStatus = 'ACTIVE',"
                cmd.Parameters.AddWithValue("@Note", tbNote.Text)
            Case "COMPLETED"
                strADThlp = "CECompletedUsername = ?" & _
                ",CECompletedTime = ?" & _
                    ",CECompletedNote = ?" & _
                    ",CEStatus = 'COMPLETED',"
                cmd.Parameters.AddWithValue("@CompletedUsername", VIPCRM.Username)
                ' CStr(Now) stores the time as text in the current culture's format.
                cmd.Parameters.AddWithValue("@CompletedTime", CStr(Now))
                cmd.Parameters.AddWithValue("@Note", tbNote.Text)


            Case "CANCELLED"
                strADThlp = "CECancelledUsername = ?" & _
                ",CECancelledTime = ?" & _
                    ",CECancelledNote = ?" & _
                    ",CEStatus = 'CANCELLED',"
                cmd.Parameters.AddWithValue("@CancelledUsername", VIPCRM.Username)
                cmd.Parameters.AddWithValue("@CancelledTime", CStr(Now))
                cmd.Parameters.AddWithValue("@Note", tbNote.Text)

            Case Else
                VIPCRM.g_frmError.ErrorMsg("Invalid status whilst updating Event: " & cbStatus.Text)
        End Select

        cmd.Parameters.AddWithValue("@UpdateUsername", VIPCRM.Username)
        cmd.Parameters.AddWithValue("@UpdateTime", CStr(Now))

        ' OleDb binds ? placeholders by position, so the AddWithValue calls above must run in the
        ' same order as the ?s here: allocated to, date-time, detail, contact method, the status
        ' part, then update user and time.
        cmd.CommandText = _
          "UPDATE CompanyEvents " & _
          "SET CEAllocatedTo = ?" & _
          ",CEEventDateTime = ?" & _
            ",CEDetail = ?" & _
            ",CEContactMethod = ?" & _
            "," & strADThlp & _
            "CEUpdateUsername = ?" & _
            ",CEUpdateTime = ?" & _
            " WHERE CEID = " & VIPCRM.EventID

        cmd.Connection = VIPCRM.cnn1

        Try
            VIPCRM.cnn1.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Failure to update Event details for", cmd.CommandText, ex)
            Return
        Finally
            VIPCRM.cnn1.Close()
        End Try

        ' The history note follows Mode, not the saved status. In UPDATE mode a status change is
        ' still recorded as "Event Updated".
        Select Case Mode
            Case "UPDATE"
                ' then creates a simple note
                VIPCRM.AddNote("Event Updated: " & tbEventDetail.Text, 1, "EVENT", "UNKNOWN")
            Case "CANCELLED"
                ' then creates a note for the event
                VIPCRM.AddNote("Event Cancelled: '" & tbEventDetail.Text & _
                               "' by " & VIPCRM.GetFullNameForUser(VIPCRM.Username) & _
                                " at " & Now.ToShortTimeString & " on " & Format(Now, "dd-MMM-yy"), 1, "EVENT", "UNKNOWN")

            Case "COMPLETED"
                ' then creates a note for the event
                VIPCRM.AddNote("Event Completed: '" & tbEventDetail.Text & _
                               "' by " & VIPCRM.GetFullNameForUser(VIPCRM.Username) & _
                               " at " & Now.ToShortTimeString & " on " & Format(Now, "dd-MMM-yy"), 1, "EVENT", "UNKNOWN")

            Case Else
                VIPCRM.g_frmError.ErrorMsg("Invalid mode passed to update event record: " & Mode)
                Return
        End Select

    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        UpdateEventRecord()
        ' The form closes whether or not the update succeeded. Failures are reported through
        ' DBErrorMsg.
        Me.Close()
    End Sub

    Private Sub pbHelp18_Click(sender As Object, e As EventArgs) Handles pbHelp18.Click
        VIPCRM.DisplayHelp("18")
    End Sub
End Class
