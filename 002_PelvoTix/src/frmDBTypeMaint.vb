Option Explicit On

Imports System.Data
Imports System.Data.OleDb


Public Class frmDBTypeMaint

    Private m_DBType As String
    Private m_TableName As String 'Name of table used for maintenance
    Private m_EngName As String   'English text for prompts and messages

#Region " Properties "

    'Type of table being maintained. DBType should always be passed as 2 characters : BT,RB or NT
    Public Property DBType() As String
        Get
            Return m_DBType
        End Get
        Set(ByVal Value As String)
            ' The value is upper-cased so "bt" matches the "BT" cases in Load and elsewhere.
            m_DBType = Value.ToUpper
        End Set
    End Property

    'Holds the DB table name
    Public Property TableName() As String
        Get
            Return m_TableName
        End Get
        Set(ByVal Value As String)
            m_TableName = Value
        End Set
    End Property

    'Holds the english or userfriendly name for use in prompts and messages
    Public Property EngName() As String
        Get
            Return m_EngName
        End Get
        Set(ByVal Value As String)
            m_EngName = Value
        End Set
    End Property

#End Region

    Private Sub frmDBTypeMaint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        VIPCRM.SetupForm(Me) 'Standard VIPCRM form

        ' Choose type of field that is to be updated
        Select Case DBType
            Case "BT"
                Me.Text = "PelvoTix: Business Type Maintenance"
                lbType.Text = "Business Types"
                lbCompaniesUsingType.Text = "Companies using Business Type"
                btnNewType.Text = "New Business Type"
                btnUpdateType.Text = "Update Business Type"
                btnDelType.Text = "Delete Business Type"
                TableName = "BusinessTypes"
                EngName = "Business Type"

            Case "RB"
                Me.Text = "PelvoTix: Referred By Maintenance"
                lbType.Text = "Referred Bys"
                lbCompaniesUsingType.Text = "Companies using Referred By"
                btnNewType.Text = "New Referred By"
                btnUpdateType.Text = "Update Referred By"
                btnDelType.Text = "Delete Referred By"
                TableName = "ReferredBys"
                EngName = "Referred By"

            Case "NT"
                Me.Text = "PelvoTix: Note Type Maintenance"
                lbType.Text = "Note Types"
                lbCompaniesUsingType.Text = "Companies using Note Type"
                btnNewType.Text = "New Note Type"
                btnUpdateType.Text = "Update Note Type"
                btnDelType.Text = "Delete Note Type"
                TableName = "NoteTypes"
                EngName = "Note Type"

            ' With an unknown DBType the form stays open but empty: no columns, no list and no
            ' tooltips.
            Case Else
                VIPCRM.g_frmError.ErrorMsg("Invalid database table type passed to DBTypeMaint")
                Exit Sub
        End Select

        With lvTypes.Columns
            .Clear()
            .Add("Name", 160, HorizontalAlignment.Left)
            .Add("Type", 60, HorizontalAlignment.Left)
        End With

        ssStatus.Text = ""


        LoadTypeListView()

        ' The company list stays hidden until a USER entry is selected.
        lvCompanyUsing.Hide()
        lbCompaniesUsingType.Text = ""

        SetToolTips()

        Me.Activate()
    End Sub

    'Load the type listview with the current values from the database
    Private Sub LoadTypeListView()
        Dim cmd As OleDbCommand
        Dim ctr As Integer
        Dim RS As OleDbDataReader
        Dim sql As String = ""        'SQL statement
        Dim NewLine As ListViewItem   'Listview item handle
        Dim strNames As String        'Business type name
        Dim strType As String         'Business name type (SYSTEM or USER)

        ' DBType is both the key for the form's settings and the prefix of every column name. For
        ' example "BT" reads BTName, BTType and BTID from BusinessTypes. It must be set before the
        ' form loads.
        sql = "SELECT * FROM " & TableName & " ORDER BY " & DBType & "Name ASC"

        cmd = New OleDbCommand(sql, VIPCRM.cnn1) 'New command object
        ' cnn1 is shared and is opened and closed for each operation. It must be closed on entry,
        ' because opening an already open OleDbConnection throws.
        VIPCRM.cnn1.Open()
        ctr = 0
        lvTypes.Items.Clear()

        Try
            RS = cmd.ExecuteReader

            Do While RS.Read()
                strNames = VIPCRM.DBValueCheck(RS(RS.GetOrdinal(DBType & "Name")).ToString)
                strType = VIPCRM.DBValueCheck(RS(RS.GetOrdinal(DBType & "Type")).ToString)

                NewLine = New ListViewItem
                NewLine.Text = strNames
                NewLine.SubItems.Add(strType)
                ' SYSTEM rows keep the string "SYSTEM" in Tag instead of their ID. UpdateType
                ' converts Tag with CLng, so only rows tagged with an ID can be renamed.
                ' DBTypeSelected disables the buttons for SYSTEM rows.
                If strType = "SYSTEM" Then
                    NewLine.Tag = "SYSTEM"
                Else
                    NewLine.Tag = RS(RS.GetOrdinal(DBType & "ID"))
                End If

                lvTypes.Items.Add(NewLine)
            Loop

            RS.Close()

        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to load database types to update", sql, ex)
        Finally
            VIPCRM.cnn1.Close()


        End Try

        ' After a reload nothing is selected, so update and delete stay disabled until the user
        ' picks a row.
        btnDelType.Enabled = False
        btnUpdateType.Enabled = False
        lvCompanyUsing.Hide()
        lbCompaniesUsingType.Text = ""

    End Sub

    'A type has been selected in the listview
    Private Sub lvTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvTypes.SelectedIndexChanged
        DBTypeSelected()
    End Sub

    'A type has been selected from the database type listbox. Check for any companies using the type and
    'update/delete controls
    Private Sub DBTypeSelected()
        Dim CoCount As Integer = 0

        ssStatus.Text = ""      'Clear stats message

        ' SelectedIndexChanged also fires when the selection is cleared, so the zero-selection
        ' case must reset the controls.
        If lvTypes.SelectedItems.Count > 0 Then     'Is a type actually selected ?
            btnDelType.Enabled = True
            btnUpdateType.Enabled = True
        Else
            btnDelType.Enabled = False
            btnUpdateType.Enabled = False
            lbCompaniesUsingType.Text = ""
            lvCompanyUsing.Hide()
            Exit Sub
        End If

        ' Column 1 holds the Type value, so SYSTEM entries are detected from the list, not from
        ' the database.
        If lvTypes.SelectedItems(0).SubItems(1).Text = "SYSTEM" Then    ' SYSTEM types cannot normally be changed
            MessageBox.Show("'" & lvTypes.SelectedItems(0).Text & "' is a SYSTEM " & EngName & " and can not be updated or deleted")
            btnDelType.Enabled = False
            btnUpdateType.Enabled = False
            lvCompanyUsing.Hide()
        Else
            ' The company list is shown only for USER entries, even when the count is zero.
            CoCount = CompaniesUsingType()              ' How many companies using type?
            lvCompanyUsing.Show()
            If CoCount = 0 Then                         ' Are any companies using selected business type?
                lbCompaniesUsingType.Text = "No companies use " & EngName & " '" & lvTypes.SelectedItems(0).Text & "'. Safe to delete"
            ElseIf CoCount = 1 Then
                lbCompaniesUsingType.Text = CoCount.ToString & " contact uses " & EngName & " '" & lvTypes.SelectedItems(0).Text & "'"
            Else
                lbCompaniesUsingType.Text = CoCount.ToString & " contacts use " & EngName & " '" & lvTypes.SelectedItems(0).Text & "'"
            End If

        End If
    End Sub

    'User double clicked on a type in the listbox - update it
    Private Sub lvTypes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTypes.DoubleClick
        If Not btnUpdateType.Enabled Then Exit Sub
        UpdateType(lvTypes.SelectedItems(0).Tag, lvTypes.SelectedItems(0).Text)
    End Sub

    'The user wants to update the name of this business type.
    'Firstly check the new name isn't the same as the current name and that
    'the new name doesn't already exist as a business type.
    Private Sub UpdateType(ByVal pid As String, ByVal pName As String)
        Dim NewTypeName As String                   'Holds the new name of the type
        Dim cmd As OleDbCommand
        Dim ctr As Integer
        Dim ListName As String

        NewTypeName = InputBox("" & vbNewLine & vbNewLine & "Please enter updated name for " & EngName, "Update " & EngName, pName)
        NewTypeName = Trim(NewTypeName.ToUpper)
        ' InputBox returns "" on Cancel, so Cancel and an unchanged name both leave without
        ' touching the database. Input is upper-cased before comparing.
        If NewTypeName = "" Or NewTypeName.ToUpper = pName Then Exit Sub

        'Bounds check on the size of the new type name is less than 100 chars
        If NewTypeName.Length > 100 Then
            MessageBox.Show(EngName & " must be less than 100 characters in length", "Invalid " & EngName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Check to see if the entered type name already exists!
        For ctr = 0 To lvTypes.Items.Count - 1
            ListName = lvTypes.Items(ctr).Text
            ' The duplicate check is a case-sensitive compare with the list text. Because new
            ' names are upper-cased, it catches only names stored in upper case.
            If ListName = NewTypeName.ToUpper Then
                MessageBox.Show(EngName & ": " & NewTypeName & " Already exists", "New " & EngName, MessageBoxButtons.OK)
                Exit Sub
            End If
        Next

        'The updated type name doesn't exist, so update it.
        cmd = New OleDbCommand
        cmd.Connection = VIPCRM.cnn1
        Try
            VIPCRM.cnn1.Open()
            cmd.CommandText = "UPDATE " & TableName & " SET " & DBType & "Name = ?," & _
                            DBType & "UpdatedBy = ?," & _
                            DBType & "DateUpdated = ?" & _
                            " WHERE " & DBType & "ID = ?"
            cmd.Parameters.AddWithValue("?", VIPCRM.DBValueCheck(NewTypeName))
            cmd.Parameters.AddWithValue("?", VIPCRM.Username)
            ' The date is stored as text, formatted by CStr in the current culture.
            cmd.Parameters.AddWithValue("?", CStr(Now()))
            cmd.Parameters.AddWithValue("?", CLng(pid))
            cmd.ExecuteNonQuery()

            ' The command is reused. OleDb parameters are positional, so they must be added in the
            ' same order as the ? marks in the new text.
            cmd.Parameters.Clear()
            ' Companies and notes hold the type's name, not its ID, so a rename must be copied to
            ' every row that matched the old name. Case Else covers "BT".
            Select Case DBType
                Case "RB"
                    cmd.CommandText = "UPDATE Companies SET CReferredBy = ?,CUpdateUsername = ?,CUpdateTime = ? WHERE CReferredBy = ?"
                Case "NT"
                    cmd.CommandText = "UPDATE CompanyNotes SET CNType = ? WHERE CNType = ?"
                Case Else
                    cmd.CommandText = "UPDATE Companies SET CBusinessType = ?,CUpdateUsername = ?,CUpdateTime = ? WHERE CBusinessType = ?"
            End Select
            cmd.Parameters.AddWithValue("?", VIPCRM.DBValueCheck(NewTypeName))
            ' CompanyNotes is updated without user and time columns, so "NT" binds only two
            ' parameters: new name, then old name.
            If DBType <> "NT" Then
                cmd.Parameters.AddWithValue("?", VIPCRM.Username)
                cmd.Parameters.AddWithValue("?", CStr(Now()))
            End If
            ' The old name comes from the list text, so it matches rows stored with that exact
            ' text.
            cmd.Parameters.AddWithValue("?", VIPCRM.DBValueCheck(pName))
            cmd.ExecuteNonQuery()


        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to update database type:" & NewTypeName, cmd.CommandText, ex)
            Exit Sub
        Finally
            VIPCRM.cnn1.Close()
        End Try

        ' The list is reloaded after the update. The reload clears the selection and resets the
        ' buttons.
        LoadTypeListView()
        ssStatus.Text = EngName & ": " & NewTypeName & " Updated"

    End Sub

    ' Replace company details with 'NOT SPECIFIED' for the selected type
    Private Sub ReplaceCompanyDetails(ByVal type As String)
        Dim cmd As New OleDbCommand

        Select Case DBType
            Case "BT"
                cmd.CommandText = "UPDATE Companies SET CBusinessType = 'NOT SPECIFIED' WHERE CBusinessType = ?"
            Case "RB"
                cmd.CommandText = "UPDATE Companies SET CReferredBy = 'NOT SPECIFIED' WHERE CReferredBy = ?"
            Case "NT"
                cmd.CommandText = "UPDATE CompanyNotes SET CNType = 'GENERAL' WHERE CNType = ?"
        End Select
        cmd.Parameters.AddWithValue("?", type)

        cmd.Connection = VIPCRM.cnn1
        Try
            VIPCRM.cnn1.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to replace " & EngName & ":" & type & " with 'NOT SPECIFIED'", cmd.CommandText, ex)
        Finally
            VIPCRM.cnn1.Close()
        End Try

    End Sub

    'Return the number of companies using the selected business type
    Private Function CompaniesUsingType() As Integer
        Dim cmd As OleDbCommand
        Dim RS As OleDbDataReader
        Dim sql As String = ""        'SQL statement
        Dim NewLine As ListViewItem   'Listview item handle
        Dim strNames As String        'Business type name
        Dim strCID As String          'Business name ID
        Dim FName As String           'First name
        Dim LName As String           'last name
        Dim ctr As Integer = 0        'Number of companies using this type

        'Create SQL string depending on whether business types, referrals or notes are being amended
        Select Case DBType
            Case "BT"
                sql = "SELECT * FROM Companies WHERE CBusinessType = ? ORDER BY CName ASC"
            Case "RB"
                sql = "SELECT * FROM Companies WHERE CReferredBy = ? ORDER BY CName ASC"
            Case "NT"
                ' For note types this joins notes to companies. A company with three notes of the
                ' selected type is listed and counted three times.
                sql = "SELECT * FROM Companies,CompanyNotes WHERE CNCID=CID AND CNType = ? ORDER BY CName ASC"
        End Select


        cmd = New OleDbCommand(sql, VIPCRM.cnn1) 'New command object
        ' Companies are matched on the selected entry's name text.
        cmd.Parameters.AddWithValue("?", lvTypes.SelectedItems(0).Text)
        VIPCRM.cnn1.Open()

        RS = Nothing
        With lvCompanyUsing.Columns
            .Clear()
            .Add("Company", 120, HorizontalAlignment.Left)
            .Add("Last Name", 120, HorizontalAlignment.Left)
            .Add("First Name", 110, HorizontalAlignment.Left)
        End With

        Try
            lvCompanyUsing.Items.Clear()
            RS = cmd.ExecuteReader

            Do While RS.Read()
                ctr += 1
                ' ctr counts every matching row, but only the first 100 are listed. With 250
                ' matches the label reports 250 and the list shows 100.
                If lvCompanyUsing.Items.Count < 100 Then
                    strNames = VIPCRM.DBValueCheck(RS(RS.GetOrdinal("CName")).ToString)
                    FName = VIPCRM.DBValueCheck(RS(RS.GetOrdinal("CContact1FirstName")).ToString)
                    LName = VIPCRM.DBValueCheck(RS(RS.GetOrdinal("CContact1LastName")).ToString)
                    strCID = RS(RS.GetOrdinal("CID"))


                    NewLine = New ListViewItem
                    NewLine.Text = strNames
                    NewLine.SubItems.Add(LName)
                    NewLine.SubItems.Add(FName)
                    NewLine.Tag = strCID
                    lvCompanyUsing.Items.Add(NewLine)
                End If
            Loop

            RS.Close()

        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to list companies using " & EngName & ": " & lvTypes.SelectedItems(0).Text, sql, ex)

        Finally
            VIPCRM.cnn1.Close()
        End Try

        Return (ctr)
    End Function

    'Delete business type
    Private Sub DeleteType(ByVal type As String)
        Dim cmd As New OleDbCommand
        ' The delete matches by name, so every row in the table with this name is removed.
        cmd.CommandText = "DELETE FROM " & TableName & " WHERE " & DBType & "Name = ?"
        cmd.Parameters.AddWithValue("?", type)
        cmd.Connection = VIPCRM.cnn1
        Try
            VIPCRM.cnn1.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to delete database type: " & EngName & ":" & type, cmd.CommandText, ex)
        Finally
            VIPCRM.cnn1.Close()
        End Try

    End Sub

    Private Sub pbHelp14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbHelp14.Click

        ' Each maintained list has its own help topic.
        Select Case DBType
            Case "BT"
                VIPCRM.DisplayHelp("14")
            Case "RB"
                VIPCRM.DisplayHelp("22")
            Case "NT"
                VIPCRM.DisplayHelp("21")
        End Select
    End Sub

    Private Sub btnNewType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewType.Click
        Dim NewTypeName As String     'Holds the new name of the business type
        Dim cmd As OleDbCommand
        Dim ctr As Integer
        Dim ListName As String

        NewTypeName = InputBox("" & vbNewLine & vbNewLine & "Please enter new " & EngName, "New " & EngName, "")
        NewTypeName = Trim(NewTypeName.ToUpper)
        If NewTypeName = "" Then Exit Sub

        'Bounds check on the length of business type to be inserted
        If NewTypeName.Length > 100 Then
            MessageBox.Show(EngName & " must be less than 100 characters in length", "Invalid " & EngName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Check to see if the entered business type already exists!
        For ctr = 0 To lvTypes.Items.Count - 1
            ListName = lvTypes.Items(ctr).Text
            If ListName = NewTypeName.ToUpper Then
                MessageBox.Show(EngName & ": " & NewTypeName.ToUpper & " Already exists", "New " & EngName & " Rejected", MessageBoxButtons.OK)
                Exit Sub
            End If
        Next

        'The new business type doesn't exists, so insert it.
        cmd = New OleDbCommand
        ' New entries are always written as 'USER', so they can later be renamed or deleted. This
        ' form never creates a SYSTEM entry.
        cmd.CommandText = "INSERT INTO " & TableName & " (" & DBType & "Name," & DBType & "Type," & DBType & "UpdatedBy," & DBType & "DateUpdated) VALUES (?,'USER',?,?)"
        cmd.Parameters.AddWithValue("?", VIPCRM.DBValueCheck(NewTypeName))
        cmd.Parameters.AddWithValue("?", VIPCRM.Username)
        cmd.Parameters.AddWithValue("?", CStr(Now()))
        cmd.Connection = VIPCRM.cnn1
        Try
            VIPCRM.cnn1.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to insert new database type: " & EngName & ":" & NewTypeName, cmd.CommandText, ex)
            Exit Sub
        Finally
            VIPCRM.cnn1.Close()
        End Try

        LoadTypeListView()
        ssStatus.Text = EngName & ": " & NewTypeName & " Added to database"

    End Sub

    'Delete the selected business type
    Private Sub btnDelType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelType.Click
        Dim NewType As String
        If MessageBox.Show("Are you sure you want to delete " & EngName & " '" & lvTypes.SelectedItems(0).Text & "'?", _
                           "Confirm deletion", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                           MessageBoxDefaultButton.Button2 _
                           ) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        NewType = lvTypes.SelectedItems(0).Text

        ' References are matched by name. Companies move to 'NOT SPECIFIED' and notes to 'GENERAL'
        ' before the type row is removed.
        ReplaceCompanyDetails(NewType)
        DeleteType(NewType)

        LoadTypeListView()
        ssStatus.Text = EngName & ": " & NewType & " deleted from database"
    End Sub

    Private Sub btnUpdateType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateType.Click
        UpdateType(lvTypes.SelectedItems(0).Tag, lvTypes.SelectedItems(0).Text)
    End Sub

    '=======================================================================================
    ' PURPOSE:      Sets the tooltips for form controls
    '
    ' RETURNS:      None
    '
    ' PARAMETERS:   None
    '
    '=======================================================================================
    Private Sub SetToolTips()


        ' remove & redefine all tooltips
        VIPCRM.g_ToolTip.RemoveAll()

        ' if tooltips are switched off via MySettings, then exit
        If My.Settings.ToolTips = False Then Exit Sub

        ' The plural is formed by adding "s" to EngName, e.g. "Business Types".
        VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix: " & EngName & "s Maintenance" & vbCrLf


        VIPCRM.g_ToolTip.SetToolTip(lvTypes, "Lists all of the current " & EngName & "s" & vbCrLf & _
                                       "held on PelvoTix")
        VIPCRM.g_ToolTip.SetToolTip(lvCompanyUsing, "If any contacts are using the selected " & EngName & vbCrLf & _
                                       "the they will be listed here")


        VIPCRM.g_ToolTip.SetToolTip(btnNewType, "Creates a new " & EngName & ".")
        VIPCRM.g_ToolTip.SetToolTip(btnUpdateType, "Updates the selected " & EngName & ".")
        VIPCRM.g_ToolTip.SetToolTip(btnDelType, "Deletes the selected " & EngName & ".")

    End Sub

End Class
