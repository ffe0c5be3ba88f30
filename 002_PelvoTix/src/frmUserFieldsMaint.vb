' Lets the user rename and retype three user fields and saves the changes to the UserFields table.
' On load, entries from the shared VIPCRM.g_UserFields array are copied into three name boxes and
' type combos, each matched by the entry's no value, and tooltips are set. On Update, each of the
' three slots is written back with its own command, and then the form closes. The shared
' connection VIPCRM.cnn1 is opened and closed around each update.
Imports System.Data.OleDb

Public Class frmUserFieldsMaint

    Private Sub frmUserFieldsMaint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        VIPCRM.SetupForm(Me)
        ssStatus.Text = "Change the names and types of the user fields"

        ' poulate fields
        i = 0
        ' The walk stops at the first entry whose no is 0, so the array needs a zero entry after
        ' the last field. Entries with other values outside 1 to 3 are skipped. For example,
        ' entries numbered 2, 1, 0 fill slot 2 and then slot 1, and slot 3 keeps its designer
        ' text.
        Do While VIPCRM.g_UserFields(i).no <> 0

            Select Case VIPCRM.g_UserFields(i).no
            Case 1
                tbUserFieldName1.Text = VIPCRM.g_UserFields(i).name
                cbUserFieldType1.Text = VIPCRM.g_UserFields(i).type
            Case 2
                tbUserFieldName2.Text = VIPCRM.g_UserFields(i).name
                cbUserFieldType2.Text = VIPCRM.g_UserFields(i).type
            Case 3
                tbUserFieldName3.Text = VIPCRM.g_UserFields(i).name
                cbUserFieldType3.Text = VIPCRM.g_UserFields(i).type
            End Select
            i += 1
        Loop

        SetToolTips()

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        ' All three slots are written whether or not they changed. A failure in one reports an
        ' error but does not stop the others, and the form still closes. g_UserFields itself is
        ' not refreshed here.
        UpdateUserField(1, tbUserFieldName1.Text, cbUserFieldType1.Text)
        UpdateUserField(2, tbUserFieldName2.Text, cbUserFieldType2.Text)
        UpdateUserField(3, tbUserFieldName3.Text, cbUserFieldType3.Text)

        Me.Close()

    End Sub

    Private Sub UpdateUserField(ByVal no As Integer, ByVal name As String, ByVal type As String)

        ' update DB record
        Dim UserFieldsCmd As New OleDbCommand
        ' OleDb binds the ? placeholders by position, not by name, so the AddWithValue calls below
        ' must stay in this exact order.
        UserFieldsCmd.CommandText = "UPDATE UserFields SET UFName = ?" & _
                                  ",UFType = ?" & _
                                  ",UFUpdatedTime = ?" & _
                                  ", UFUpdatedBy = ?" & _
                                  " WHERE UFNo = ?"
        ' An empty string is substituted when the value is Nothing, so every placeholder gets a
        ' value.
        UserFieldsCmd.Parameters.AddWithValue("@UFName", If(name, String.Empty))
        UserFieldsCmd.Parameters.AddWithValue("@UFType", If(type, String.Empty))
        ' The timestamp is stored as text, in the current culture's date format.
        UserFieldsCmd.Parameters.AddWithValue("@UFUpdatedTime", CStr(Now))
        UserFieldsCmd.Parameters.AddWithValue("@UFUpdatedBy", If(VIPCRM.Username, String.Empty))
        UserFieldsCmd.Parameters.AddWithValue("@UFNo", no)
        UserFieldsCmd.Connection = VIPCRM.cnn1
        Try
            ' Closing happens in Finally, so the shared connection is released even after a
            ' failure. The error report includes the SQL text.
            VIPCRM.cnn1.Open()
            UserFieldsCmd.ExecuteNonQuery()
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Failure to update user field details", UserFieldsCmd.CommandText, ex)
        Finally
            VIPCRM.cnn1.Close()
        End Try

    End Sub

    Private Sub pbHelp25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbHelp25.Click
        VIPCRM.DisplayHelp("25")
    End Sub

    Private Sub tbUserFieldName1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbUserFieldName1.TextChanged

    End Sub

    Private Sub tbUserFieldName2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbUserFieldName2.TextChanged

    End Sub

    Private Sub tbUserFieldName3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbUserFieldName3.TextChanged

    End Sub

    Private Sub tbUserFieldName1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbUserFieldName1.Validating
        ' Names are converted to title case when the box validates on losing focus. The saved text
        ' is therefore normally already converted.
        tbUserFieldName1.Text = ModZenteLio.TitleCase(tbUserFieldName1.Text)
    End Sub

    Private Sub tbUserFieldName2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbUserFieldName2.Validating
        tbUserFieldName2.Text = ModZenteLio.TitleCase(tbUserFieldName2.Text)
    End Sub

    Private Sub tbUserFieldName3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbUserFieldName3.Validating
        tbUserFieldName3.Text = ModZenteLio.TitleCase(tbUserFieldName3.Text)
    End Sub

    Private Sub SetToolTips()
        With VIPCRM
            ' clear tooltip in case form re-loaded
            .g_ToolTip.RemoveAll()
            ' RemoveAll runs before this check, so turning tooltips off also clears any tooltips
            ' left from an earlier load.
            If My.Settings.ToolTips = False Then Exit Sub
            ' set tooltips
            .g_ToolTip.ToolTipTitle = "PelvoTix: Add/Update User Access" & vbNewLine

            .g_ToolTip.SetToolTip(tbUserFieldName1, "Enter a new name for this user field")
            .g_ToolTip.SetToolTip(tbUserFieldName2, "Enter a new name for this user field")
            .g_ToolTip.SetToolTip(tbUserFieldName3, "Enter a new name for this user field")
            .g_ToolTip.SetToolTip(cbUserFieldType1, "Select the type of data to be used in this field. If you " & vbNewLine & "are unsure then select 'Text'")
            .g_ToolTip.SetToolTip(cbUserFieldType2, "Select the type of data to be used in this field. If you " & vbNewLine & "are unsure then select 'Text'")
            .g_ToolTip.SetToolTip(cbUserFieldType3, "Select the type of data to be used in this field. If you " & vbNewLine & "are unsure then select 'Text'")
            .g_ToolTip.SetToolTip(btnUpdate, "Click to update the names and type of the PelvoTix user fields")

        End With
    End Sub

End Class
