Public Class frmUserAccess
    Private m_ValidUserCnt As Integer

    Private Sub frmUserAccess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        VIPCRM.SetupForm(Me)

        ssStatus.Text = "" 'Clear status bar

        'Define columns for users listview
        lvUsers.Columns.Clear()
        ' The column order must match the order of SubItems added in LoadUsersListView.
        lvUsers.Columns.Add("Username", 100, HorizontalAlignment.Left)
        lvUsers.Columns.Add("First Name", 100, HorizontalAlignment.Left)
        lvUsers.Columns.Add("Last Name", 100, HorizontalAlignment.Left)
        lvUsers.Columns.Add("Type", 80, HorizontalAlignment.Left)
        lvUsers.Columns.Add("Deleted", 60, HorizontalAlignment.Left)

        LoadUsersListView()

        SetToolTips()

    End Sub 'Form_Load

    Private Sub LoadUsersListView()
        'Purpose: To load the users from the Users DB Table to the listview

        'Variables
        Dim cmd As OleDb.OleDbCommand
        Dim lvItem As ListViewItem               'A listview object
        Dim strSQL As String                     'Holds sql command to retreive the record
        Dim SQLReader As OleDb.OleDbDataReader   'Field names from Users table


        lvUsers.Items.Clear() 'Clear listview to remove all items before load

        'Retrieve all users from the Users table
        strSQL = ""
        ' The sort runs on the stored, encrypted usernames, so the displayed order need not follow
        ' the decrypted names.
        strSQL = "SELECT * FROM Users ORDER BY UUsername DESC"
        cmd = New OleDb.OleDbCommand(strSQL, VIPCRM.cnn1)
        VIPCRM.cnn1.Open()

        ' Reset before reloading, because the count persists between reloads and is rebuilt from
        ' the rows read.
        ValidUserCnt = 0
        Try
            SQLReader = cmd.ExecuteReader
            Do Until SQLReader.Read = False
                'Populate user ListView
                lvItem = New ListViewItem
                ' The UID is kept in Tag as a string. Update and delete read it from here, not
                ' from the displayed text.
                lvItem.Tag = SQLReader.Item(SQLReader.GetOrdinal("UID")).ToString
                ' Usernames are stored encrypted and decrypted with the activation key for
                ' display. btnDelUser_Click compares this decrypted text with VIPCRM.Username.
                lvItem.Text = LCcrypt.Decrypt(VIPCRM.DBValueCheck( _
                                        SQLReader.Item(SQLReader.GetOrdinal("UUsername")).ToString), VIPCRM.activation.EncryptionKey)
                lvItem.SubItems.Add(VIPCRM.DBValueCheck( _
                                        SQLReader.Item(SQLReader.GetOrdinal("UFirstName")).ToString))
                lvItem.SubItems.Add(VIPCRM.DBValueCheck( _
                                        SQLReader.Item(SQLReader.GetOrdinal("ULastName")).ToString))
                If SQLReader.Item(SQLReader.GetOrdinal("UAccessLevel")).ToString = "ADMIN" Then
                    lvItem.SubItems.Add("Admin")
                Else
                    lvItem.SubItems.Add("User")
                End If
                ' Only rows not flagged as deleted add to ValidUserCnt, so deleted users never
                ' count toward the licensed user limit.
                If SQLReader.Item(SQLReader.GetOrdinal("UDeleted")) = True Then
                    'Display deleted users    
                    lvItem.SubItems.Add("Deleted")
                Else
                    'Active user, count towards the licensed users
                    lvItem.SubItems.Add("")
                    ValidUserCnt += 1
                End If
                lvUsers.Items.Add(lvItem)
            Loop
            SQLReader.Close()

        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Failure to load users to update", strSQL, ex)
        Finally
            ' The shared connection is always closed here so that other code can open it again.
            VIPCRM.cnn1.Close()
        End Try

        'Disable delete and update buttons until a user is selected
        btnDelUser.Enabled = False
        ' Clearing the items drops the selection, so both buttons must wait for a new selection.
        btnUpdateUser.Enabled = False

        ' New users are allowed only while active users are below the licence. With NumUsers = 5,
        ' four active users enable the button and five disable it. Deleted users are not counted.
        If ValidUserCnt < VIPCRM.activation.NumUsers Then
            btnNewUser.Enabled = True
        Else
            btnNewUser.Enabled = False
        End If

    End Sub 'LoadUsersListView

    Private Sub btnNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnNewUser.Click
        'Allows you to create a new user

        'Variables
        Dim frm As New frmUserAccessMaint

        frm.Mode = "ADD"
        frm.ShowDialog()

        ' Reload after the dialog closes so that the list, the active count and the New User
        ' button reflect any change.
        LoadUsersListView() 'Refresh list of users after create new user

        If frm.Username <> "" Then
            ssStatus.Text = "New user: " & frm.Username & " has been created"    'Update Status Bar
        End If

        frm = Nothing

    End Sub 'btnNewUser_Click


    Private Sub btnUpdateUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnUpdateUser.Click
        'Updates a user selected from the ListView

        'Variables
        Dim lvItem As ListViewItem
        Dim frm As frmUserAccessMaint

        ' This relies on an item being selected. The button is enabled only while one is.
        lvItem = lvUsers.SelectedItems.Item(0)          'Item selected on ListView

        frm = New frmUserAccessMaint
        frm.Mode = "UPDATE"
        frm.UserID = lvItem.Tag             'Get users ID tag from listview not what is displayed, is hidden tag
        frm.ShowDialog()
        LoadUsersListView()                 'Reload listview with update

        If frm.Username <> "" Then
            ssStatus.Text = "User: " & frm.Username & " has been updated"      'Update Status Bar
        End If

        frm = Nothing

    End Sub 'btnUpdateUser_Click


    Private Sub btnDelUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelUser.Click
        'Purpose: To mark the selected user as deleted in the Users table. Dbase table is not physically 
        '         cleaned since password and username checks.

        'Variables
        Dim cmd As New OleDb.OleDbCommand
        Dim SelectedUser As String
        Dim UserID As String

        ' The access level is checked here because the button is enabled for any user once
        ' something is selected.
        If VIPCRM.AdminUser = False Then 'Error Checks: Only allow admin user to delete users
            MessageBox.Show("Only administrators can delete a user", _
                            "Insufficient Access Level", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The self-delete check compares the displayed, decrypted username with the logged-in
        ' username.
        SelectedUser = lvUsers.SelectedItems(0).Text

        'You cannot delete yourself user
        If SelectedUser = VIPCRM.Username Then
            MessageBox.Show("You cannot delete the user you are currently logged in as", _
                                 "Cannot delete current user", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Confirm delete record
        If (MessageBox.Show("Are you sure you want to delete user: " & SelectedUser & "?", _
                            "Delete Business Type", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
            = Windows.Forms.DialogResult.No) Then 'NO CONFIRMATION TO DELETE RECORD
            Exit Sub        'EXIT SUB
        End If

        UserID = CStr(lvUsers.SelectedItems(0).Tag)                 'Get UID number from Tag of selected item
        ' This is a soft delete: the row stays in the table and only the flag is set.
        cmd.CommandText = "UPDATE Users SET UDeleted = TRUE" & _
                            " WHERE UID = ?"
        ' OLE DB parameters are positional. The name is ignored, and the value fills the single ?
        ' in order.
        cmd.Parameters.AddWithValue("@UID", UserID)
        'Set the user record's deleted flag to true
        cmd.Connection = VIPCRM.cnn1


        Try
            VIPCRM.cnn1.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to mark user as deleted :" & SelectedUser, cmd.CommandText, ex)
            Exit Sub
        Finally
            VIPCRM.cnn1.Close()
        End Try

        LoadUsersListView() 'Reload listview with update

        'Update Status Bar
        ssStatus.Text = "User: " & Trim(SelectedUser) & " has been marked as deleted"

    End Sub 'btnDelUser_Click


    Private Sub lvUsers_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvUsers.DoubleClick
        'Allows you to edit the selected user

        'Variables
        Dim lvItem As ListViewItem
        Dim frm As frmUserAccessMaint

        lvItem = lvUsers.SelectedItems.Item(0)          'Item selected on ListView

        frm = New frmUserAccessMaint
        frm.Mode = "UPDATE"
        frm.UserID = lvItem.Tag             'Get users ID tag from listview not what is displayed, is hidden tag
        frm.ShowDialog()
        LoadUsersListView()                 'Reload listview with update

        If frm.Username <> "" Then
            ssStatus.Text = "User: " & frm.Username & " updated"      'Update Status Bar
        End If

        frm = Nothing

    End Sub 'lvUsers_DoubleClick


    Private Sub lvUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lvUsers.SelectedIndexChanged

        If lvUsers.SelectedItems.Count > 0 Then
            ' Delete is enabled only when more than one active user exists, so the last active
            ' account cannot be removed.
            If ValidUserCnt > 1 Then                'Cannot delete yourself as last user
                btnDelUser.Enabled = True
            End If
            btnUpdateUser.Enabled = True
        Else
            btnDelUser.Enabled = False
            btnUpdateUser.Enabled = False
        End If

    End Sub 'lvUsers_SelectedIndexChanged

    Private Sub pbHelp23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHelp23.Click
        'Provides access to help files

        'Display Context Help
        VIPCRM.DisplayHelp("23")
    End Sub 'pbHelp23_Click

    Private Sub SetToolTips()
        'Resets the screen tooltips

        VIPCRM.g_ToolTip.RemoveAll()                            'Remove previous tooltips

        ' Tooltips are removed before this check, so turning them off also clears tooltips set
        ' earlier.
        If My.Settings.ToolTips = False Then Exit Sub           'Tool tips disabled so do not display

        VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix: User Access" & vbNewLine

        VIPCRM.g_ToolTip.SetToolTip(Me.lvUsers, "Displays all of the users in PelvoTix. Double" & vbNewLine & "click a user to update.")
        VIPCRM.g_ToolTip.SetToolTip(Me.btnNewUser, "Adds a new user to PelvoTix")
        VIPCRM.g_ToolTip.SetToolTip(Me.btnUpdateUser, "Updates the selected user")
        VIPCRM.g_ToolTip.SetToolTip(Me.btnDelUser, "Marks the selected user as deleted, preventing them" & vbNewLine & "from accessing this PelvoTix database.")

    End Sub 'SetToolTips

    Public Property ValidUserCnt() As Integer
        Get
            Return m_ValidUserCnt
        End Get
        Set(ByVal Value As Integer)
            m_ValidUserCnt = Value
        End Set
    End Property

End Class
