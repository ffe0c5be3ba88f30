Imports System.Data.OleDb

''' <summary>
''' Asks for a user name and password and checks them against the active users. Closing it without
''' a right pair ends the program.
''' </summary>
Public Class frmLogin

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VIPCRM.SetupForm(Me)
        ssStatus.Text = "Please enter your user name and password"
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click

        ' User names and passwords are stored encrypted, so the typed pair is encrypted to compare.
        Dim strSQL As String = "SELECT * FROM Users WHERE UUsername = ? AND UPassword = ? AND UDeleted = FALSE"
        Dim cmd As New OleDbCommand(strSQL, VIPCRM.cnn1)
        cmd.Parameters.AddWithValue("@UUsername", LCcrypt.Encrypt(VIPCRM.DBValueCheck(tbUsername.Text), VIPCRM.activation.EncryptionKey))
        cmd.Parameters.AddWithValue("@UPassword", LCcrypt.Encrypt(VIPCRM.DBValueCheck(tbPassword.Text), VIPCRM.activation.EncryptionKey))
        Dim found As Boolean = False

        Try
            VIPCRM.cnn1.Open()
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            If dr.Read Then
                found = True
                VIPCRM.Username = tbUsername.Text
                VIPCRM.UserFullName = VIPCRM.DBValueCheck(dr(dr.GetOrdinal("UFirstName")).ToString) & " " & VIPCRM.DBValueCheck(dr(dr.GetOrdinal("ULastName")).ToString)
                VIPCRM.AdminUser = dr(dr.GetOrdinal("UAccessLevel")).ToString = "ADMIN"
            End If
            dr.Close()
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Failure to check user name and password", strSQL, ex)
        Finally
            VIPCRM.cnn1.Close()
        End Try

        If Not found Then
            ssStatus.Text = "Invalid user name or password"
            tbPassword.Text = ""
            tbPassword.Select()
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
