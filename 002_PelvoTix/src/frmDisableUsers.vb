' A license-limit form that lists every non-deleted user as an unchecked checkbox, with names
' decrypted from the Users table. Each tick or untick recounts the unchecked boxes as the users to
' keep. OK is enabled only while that count is at least one and no more than the licensed user
' count. Clicking OK re-encrypts the ticked names and sets UDeleted on each matching row. The
' caller sets CurrUsers before the form loads, because the load text reports it.
Imports System.Data.OleDb
Public Class frmDisableUsers

    ''' <summary>
    ''' Number of users that would stay active; the caller supplies it first, then chk_checkchanged
    ''' recomputes it from the checkboxes.
    ''' </summary>
    Private m_CurrUsers As Integer
    Property CurrUsers() As Integer
        Get
            Return m_CurrUsers
        End Get
        Set(ByVal value As Integer)
            m_CurrUsers = value
        End Set
    End Property

    Private Sub frmDisableUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VIPCRM.SetupForm(Me)
        ssStatus.Text = "Please tick the users you would like to mark as deleted"
        lb1.Text = "You have set up more active users than your current license permits, please uncheck the users that you wish to keep"
        lb2.Text = "You currently have " + CurrUsers.ToString + " active user"
        lb3.Text = "You are licenced for " + CStr(VIPCRM.activation.NumUsers) + " active user"
        lb4.Text = "The users you decide to remove will only be marked as deleted. You can reactivate them by marking another user as deleted and undeleting the user you wish to reinstate"
        If CurrUsers > 1 Then lb2.Text += "s"
        If VIPCRM.activation.NumUsers > 1 Then lb3.Text += "s"
        ' OK stays disabled until the first checkbox change re-evaluates the count against the
        ' license.
        btnOK.Enabled = False
        ListAvailableUsers()

    End Sub
    Private Sub ListAvailableUsers()
        Dim strName As String
        Dim cmd1 As OleDbCommand
        Dim strlist As String
        Dim rd As OleDbDataReader
        Dim chk As CheckBox
        Dim NumUsers As Integer

        strlist = ""
        ' Ordering by UID makes the checkboxes appear in user-ID order.
        strlist = "SELECT * FROM Users WHERE UDeleted = FALSE ORDER BY UID ASC"

        cmd1 = New OleDbCommand(strlist, VIPCRM.cnn1)
        ' Opened outside the Try, so the Finally below closes it whether the read succeeds or
        ' fails.
        VIPCRM.cnn1.Open()

        NumUsers = 0
        flpUsers.Controls.Clear()
        Try
            rd = cmd1.ExecuteReader
            While rd.Read
                ' Usernames are stored encrypted and decrypted with the activation key for
                ' display.
                strName = LCcrypt.Decrypt(rd.Item(rd.GetOrdinal("UUsername")).ToString, VIPCRM.activation.EncryptionKey)
                chk = New CheckBox()
                chk.Size = New System.Drawing.Size(100, 20)
                ' The "chk" prefix plus the plain username lets the loops below find these boxes,
                ' and lets DeleteUsers recover the name by dropping the first three characters.
                chk.Name = "chk" & strName
                chk.Checked = False
                chk.Text = strName
                AddHandler chk.CheckedChanged, AddressOf chk_checkchanged
                flpUsers.Controls.Add(chk)

                NumUsers += 1
            End While
            rd.Close()
        Catch ex As System.Exception
            Call VIPCRM.g_frmError.DBErrorMsg("Unable to load database types to update", strlist, ex)
        Finally
            Call VIPCRM.cnn1.Close()
        End Try


    End Sub
    Private Sub chk_checkchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'make sure the checkboxes are not changed more than we can handle
        CurrUsers = 0
        For Each ctl As Control In flpUsers.Controls
            'Name will start with chk
            If ctl.Name.StartsWith("chk") Then
                Dim chk As CheckBox = TryCast(ctl, CheckBox)
                If chk.Checked = False Then CurrUsers += 1
            End If
        Next
        lb2.Text = "You currently have " + CurrUsers.ToString + " active user"
        lb4.Text = "The users you decide to remove will only be marked as deleted. You can reactivate them by marking another user as deleted and undeleting the user you wish to reinstate"
        If CurrUsers > 1 Then lb2.Text += "s"
        If CurrUsers <= VIPCRM.activation.NumUsers Then
            btnOK.Enabled = True
        Else
            btnOK.Enabled = False
        End If
        ' Checked after the license test so it overrides any enabling above.
        If CurrUsers = 0 Then
            btnOK.Enabled = False
            MessageBox.Show("You must keep at least one user otherwise you will be unable to log in", "Warning!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DeleteUsers()
        Me.Close()
    End Sub

    Private Sub DeleteUsers()
        'The ones to remove
        Dim UsersList As New ArrayList
        Dim cmd1 As OleDbCommand
        For Each ctl As Control In flpUsers.Controls
            'Name will start with chk
            If ctl.Name.StartsWith("chk") Then
                Dim chk As CheckBox = TryCast(ctl, CheckBox)
                If chk.Checked = True Then
                    ' Re-encrypted because the WHERE clause below compares against the stored
                    ' encrypted UUsername value.
                    UsersList.Add(LCcrypt.Encrypt(chk.Name.Substring(3, chk.Name.Length - 3), VIPCRM.activation.EncryptionKey))
                End If
            End If
        Next

        cmd1 = New OleDbCommand
        cmd1.Connection = VIPCRM.cnn1
        Try
            VIPCRM.cnn1.Open()
            For Each user As String In UsersList
                ' Parameters are cleared each pass so exactly one value binds to the positional
                ' placeholder; OleDb matches by position, not by the parameter name.
                cmd1.CommandText = "Update Users SET UDeleted = TRUE WHERE UUsername = ?"
                cmd1.Parameters.Clear()
                cmd1.Parameters.AddWithValue("@UUsername", user)
                cmd1.ExecuteNonQuery()
            Next
        Catch ex As System.Exception
            Call VIPCRM.g_frmError.DBErrorMsg("Failure to mark user as deleted", cmd1.CommandText, ex)
            ' On failure the success message and close are skipped and the form stays open, though
            ' Finally still closes the connection.
            Exit Sub
        Finally
            Call VIPCRM.cnn1.Close()
        End Try

        MessageBox.Show("Thank you removing the users that you are not licensed for", "Process Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()

    End Sub

    Private Sub pbHelp32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHelp32.Click
        ' Opens help topic "32".
        VIPCRM.DisplayHelp("32")
    End Sub
End Class
