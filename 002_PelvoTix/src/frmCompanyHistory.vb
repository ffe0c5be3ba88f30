''' <summary>
''' Lists transaction records from the CompanyHistory table in a list view, filtered by user, type,
''' date range and name fields, and lets the user pick a row to set the current company id. When the
''' form is first shown it fills the user filter, clears all filters and loads the list; most filter
''' controls then reload it on change, lost focus or click. CompanyHistoryListViewQuery builds SQL
''' text with ? placeholders and fills g_QueryValues in the same order, and
''' LoadCompanyHistoryListView binds those values by position, so the two must stay in step.
''' g_bPerformSort suppresses reloads while InitialiseForm resets the controls, and g_SortField and
''' g_SortOrder hold the sort chosen by column clicks.
''' </summary>
Public Class frmCompanyHistory
    ''' <summary>
    ''' Column named in the ORDER BY clause. It is only ever set from the fixed names in the
    ''' column-click handler, never from typed text. It starts as transaction time.
    ''' </summary>
    Private g_SortField As String = "CHTime"
    ''' <summary>
    ''' Holds either "DESC" or "ASC" and is appended after g_SortField, so the list starts newest
    ''' first.
    ''' </summary>
    Private g_SortOrder As String = "DESC"
    ''' <summary>
    ''' While False, LoadCompanyHistoryListView returns at once. It starts False, so change events
    ''' raised while the form loads do nothing until InitialiseForm first sets it True.
    ''' </summary>
    Private g_bPerformSort As Boolean = False
    ''' <summary>
    ''' Values for the ? placeholders, in the order their conditions appear in the WHERE clause; the
    ''' query builder clears and refills it on every call.
    ''' </summary>
    Private g_QueryValues As New List(Of String)


    ''' <summary>
    ''' The seven column positions set here are mapped to database fields by the ColumnClick
    ''' handler, so reordering columns means updating that Select Case too.
    ''' </summary>
    Private Sub frmCompanyHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '//set the listview Columns
        Me.lvCompanyHistory.Columns.Clear()
        Me.lvCompanyHistory.Columns.Add("User", 100, HorizontalAlignment.Left)
        Me.lvCompanyHistory.Columns.Add("Date", 70, HorizontalAlignment.Left)
        Me.lvCompanyHistory.Columns.Add("Time", 70, HorizontalAlignment.Left)
        Me.lvCompanyHistory.Columns.Add("Action", 105, HorizontalAlignment.Left)
        Me.lvCompanyHistory.Columns.Add("Company Name", 175, HorizontalAlignment.Left)
        Me.lvCompanyHistory.Columns.Add("Last Name", 100, HorizontalAlignment.Left)
        Me.lvCompanyHistory.Columns.Add("First Name", 100, HorizontalAlignment.Left)
        Me.lvCompanyHistory.Items.Clear()


        SetToolTips()
        Me.Activate()

    End Sub
    Private Sub frmCompanyHistory_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Loading happens in Shown rather than Load, so the form is already visible with a wait
        ' cursor and status text while the first query runs.
        VIPCRM.SetupForm(Me)

        Me.Cursor = Cursors.WaitCursor
        Me.ssStatus.Text = "Loading transaction history........"
        ' Repaints now so the status text appears before the blocking query starts.
        Me.Refresh()

        '//load the filters
        LoadFilters()
        '//initialise the form
        InitialiseForm()

        '//call the sub to load the listview
        LoadCompanyHistoryListView()

        Me.Cursor = Cursors.Default


    End Sub
    Private Sub InitialiseForm()

        g_bPerformSort = False

        Me.tbTXDateFrom.Text = ""
        Me.tbTXDateTo.Text = ""
        Me.cbFilterTXType.Text = ""
        Me.cbFilterUser.Text = ""
        Me.tbFilterCompany.Text = ""
        Me.tbFilterFirstName.Text = ""
        Me.tbFilterLastName.Text = ""
        Me.chkCompanyStarts.Checked = False
        Me.chkFirstNameStarts.Checked = False
        Me.chkLastNameStarts.Checked = False

        g_bPerformSort = True


    End Sub
    Private Sub LoadFilters()

        Dim j As Integer
        Dim tArrayUsernames As New ArrayList
        Dim tArrayFullnames As New ArrayList

        j = 0
        ' Walks g_Users from index 0 and stops at the first entry whose username is Nothing; any
        ' entries after that gap are not added.
        Do Until VIPCRM.g_Users(j).username = Nothing
            tArrayUsernames.Add(VIPCRM.g_Users(j).username)
            tArrayFullnames.Add(VIPCRM.g_Users(j).fullname)
            j = j + 1
        Loop

        'load the dropdown Filter by User Combobox
        Me.cbFilterUser.Items.Clear()

        '//add a blank entry at the beginning of list
        Me.cbFilterUser.Items.Add(New BSComboType("", ""))

        ' The two lists were filled in parallel, so index j pairs each username, used as the
        ' filter value, with its full name.
        For j = 0 To tArrayUsernames.Count - 1
            Me.cbFilterUser.Items.Add(New BSComboType(tArrayUsernames.Item(j), tArrayFullnames.Item(j)))
        Next


    End Sub
    ''' <summary>
    ''' Adds one condition per active filter, joined by AND, and one matching value per condition.
    ''' For example, user value "abc" plus company text "Ac" with starts-with unchecked gives
    ''' "SELECT * FROM CompanyHistory WHERE CHUsername = ? AND CHCName LIKE ? ORDER BY CHTime DESC"
    ''' with values "abc" and "%Ac%". The date range is not part of this SQL.
    ''' </summary>
    Private Function CompanyHistoryListViewQuery()

        Dim sSQL As String = ""
        Dim sWhere As String = ""

        g_QueryValues.Clear()

        Dim tBSCombo As BSComboType = Me.cbFilterUser.SelectedItem

        ' The blank first combo entry has value "", so choosing it adds no user condition.
        If tBSCombo.value <> "" Then
            If sWhere = "" Then
                sWhere = "CHUsername = ?"
            Else
                sWhere = sWhere & " AND CHUsername = ?"
            End If
            g_QueryValues.Add(tBSCombo.value)
        End If

        '//Check Type 

        If Trim(Me.cbFilterTXType.Text) <> "" Then
            If sWhere = "" Then
                sWhere = "CHType = ?"
            Else
                sWhere = sWhere & " AND CHType = ?"
            End If
            g_QueryValues.Add(Me.cbFilterTXType.Text)
        End If

        '//Check Company Name 
        If Trim(Me.tbFilterCompany.Text) <> "" Then
            ' A checked starts-with box gives a prefix pattern (text then %); otherwise % goes on
            ' both sides for a contains match. The emptiness test trims, but the pattern uses the
            ' untrimmed text, so surrounding spaces become part of it.
            If Me.chkCompanyStarts.Checked = True Then
                If sWhere = "" Then
                    sWhere = "CHCName LIKE ?"
                Else
                    sWhere = sWhere & " AND CHCName LIKE ?"
                End If
                g_QueryValues.Add(Me.tbFilterCompany.Text & "%")
            Else
                If sWhere = "" Then
                    sWhere = "CHCName LIKE ?"
                Else
                    sWhere = sWhere & " AND CHCName LIKE ?"
                End If
                g_QueryValues.Add("%" & Me.tbFilterCompany.Text & "%")

            End If
        End If

        '//Check First Name 
        If Trim(Me.tbFilterFirstName.Text) <> "" Then
            If Me.chkFirstNameStarts.Checked = True Then
                If sWhere = "" Then
                    sWhere = "CHFirstName LIKE ?"
                Else
                    sWhere = sWhere & " AND CHFirstName LIKE ?"
                End If
                g_QueryValues.Add(Me.tbFilterFirstName.Text & "%")
            Else
                If sWhere = "" Then
                    sWhere = "CHFirstName LIKE ?"
                Else
                    sWhere = sWhere & " AND CHFirstName LIKE ?"
                End If
                g_QueryValues.Add("%" & Me.tbFilterFirstName.Text & "%")

            End If
        End If

        '//Check Last Name 
        If Trim(Me.tbFilterLastName.Text) <> "" Then
            If Me.chkLastNameStarts.Checked = True Then
                If sWhere = "" Then
                    sWhere = "CHLastName LIKE ?"
                Else
                    sWhere = sWhere & " AND CHLastName LIKE ?"
                End If
                g_QueryValues.Add(Me.tbFilterLastName.Text & "%")
            Else
                If sWhere = "" Then
                    sWhere = "CHLastName LIKE ?"
                Else
                    sWhere = sWhere & " AND CHLastName LIKE ?"
                End If
                g_QueryValues.Add("%" & Me.tbFilterLastName.Text & "%")

            End If
        End If

        sSQL = "SELECT * FROM CompanyHistory "
        ' With no active filters every row is selected and only ordered.
        If sWhere <> "" Then
            sSQL = sSQL & "WHERE " & sWhere
        End If

        ' Column name and direction are concatenated because a column name cannot be bound as a
        ' parameter.
        sSQL = sSQL & " ORDER BY " & g_SortField & " " & g_SortOrder

        Return sSQL

    End Function

    ''' <summary>
    ''' Reads rows in the chosen sort order and applies the date range on the client through InDate,
    ''' keeping at most 5000 rows that pass it.
    ''' </summary>
    Private Sub LoadCompanyHistoryListView()

        If g_bPerformSort = False Then
            Exit Sub
        End If

        Dim sSQL As String = ""

        sSQL = CompanyHistoryListViewQuery()

        Me.lvCompanyHistory.Items.Clear()

        Dim cmd As OleDb.OleDbCommand = _
               New OleDb.OleDbCommand(sSQL, VIPCRM.cnn1)

        ' OLE DB binds ? placeholders by position, not by name, so adding values in g_QueryValues
        ' order pairs each one with its condition.
        For Each sValue As String In g_QueryValues
            cmd.Parameters.AddWithValue("?", sValue)
        Next

        ' The shared connection is opened here and closed in Finally whether or not the read
        ' fails.
        VIPCRM.cnn1.Open()

        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim iCount As Integer = 0
        Dim sDBDate As String

        Me.Cursor = Cursors.WaitCursor
        lvCompanyHistory.SuspendLayout()

        Try

            dr = cmd.ExecuteReader()

            Do While dr.Read() = True

                ' Rows outside the date range are skipped before the limit check, so they do not
                ' count toward the 5000.
                If InDate(dr(dr.GetOrdinal("CHTime")).ToString, Me.tbTXDateFrom.Text, Me.tbTXDateTo.Text) = False Then
                    Continue Do
                End If

                ' iCount reaches 5000 after the 5000th row is added, and the next row that passes
                ' the date test ends the loop.
                If iCount > 4999 Then
                    Exit Do
                End If

                Dim lvitem As New ListViewItem
                lvitem.Text = VIPCRM.GetFullNameForUser(VIPCRM.DBValueCheck(dr(dr.GetOrdinal("CHusername")).ToString))
                ' The company id stored here is read back by the double-click handler.
                lvitem.Tag = dr(dr.GetOrdinal("CHCID")).ToString

                sDBDate = dr(dr.GetOrdinal("CHTime")).ToString()

                ' When CHTime is not a date, both cells are still added empty so the later
                ' subitems stay under the right columns.
                If IsDate(sDBDate) Then
                    Dim dtTXDate As Date = CDate(sDBDate)
                    ' The date shows as two-digit day, abbreviated month name and two-digit year;
                    ' the next line shows 24-hour time.
                    lvitem.SubItems.Add(Format(dtTXDate, "dd-MMM-yy"))
                    lvitem.SubItems.Add(Format(dtTXDate, "HH:mm:ss"))

                Else

                    lvitem.SubItems.Add("")
                    lvitem.SubItems.Add("")

                End If

                lvitem.SubItems.Add(VIPCRM.DBValueCheck(dr(dr.GetOrdinal("CHType")).ToString))
                lvitem.SubItems.Add(VIPCRM.DBValueCheck(dr(dr.GetOrdinal("CHCName")).ToString))
                lvitem.SubItems.Add(VIPCRM.DBValueCheck(dr(dr.GetOrdinal("CHLastName")).ToString))
                lvitem.SubItems.Add(VIPCRM.DBValueCheck(dr(dr.GetOrdinal("CHFirstName")).ToString))

                Me.lvCompanyHistory.Items.Add(lvitem)
                iCount = iCount + 1

            Loop
            dr.Close()

        Catch ex As Exception
            ' The error is reported with the SQL text; rows added before the failure stay in the
            ' list and are counted in the status text.
            VIPCRM.g_frmError.DBErrorMsg("Failure to load transaction history listview", sSQL, ex)
        Finally
            VIPCRM.cnn1.Close()
        End Try

        lvCompanyHistory.ResumeLayout()
        Me.Cursor = Cursors.Default


        ' Whenever exactly 5000 rows were listed, iCount is 5000 and this message is shown,
        ' whether or not more rows matched.
        If iCount > 4999 Then
            Me.ssStatus.Text = "Only first 5000 Transaction History Records matching filter criteria are listed"
        Else
            Me.ssStatus.Text = iCount.ToString + " Transaction History Records listed"
        End If
        Me.Refresh()

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        LoadCompanyHistoryListView()
    End Sub

   
    Private Sub cbFilterUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFilterUser.SelectedIndexChanged
        LoadCompanyHistoryListView()
    End Sub

    Private Sub lvCompanyHistory_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvCompanyHistory.ColumnClick
        '//toggle the sort order for the clicked column
        If g_SortOrder = "DESC" Then
            g_SortOrder = "ASC"
        Else
            g_SortOrder = "DESC"
        End If

        Select Case e.Column
            Case 0
                g_SortField = "CHUsername"
            ' The Date and Time columns both sort on CHTime, because one stored value holds both.
            Case 1
                g_SortField = "CHTime"
            Case 2
                g_SortField = "CHTime"
            Case 3
                g_SortField = "CHType"
            Case 4
                g_SortField = "CHCName"
            Case 5
                g_SortField = "CHLastName"
            Case 6
                g_SortField = "CHFirstName"

        End Select

        LoadCompanyHistoryListView()

    End Sub

    Private Sub lvCompanyHistory_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCompanyHistory.DoubleClick

        ' Takes the first selected row; putting its tagged id into VIPCRM.CompanyID and closing
        ' passes the chosen company back to the code that opened the form.
        Dim lvitem As ListViewItem = lvCompanyHistory.SelectedItems(0)

        VIPCRM.CompanyID = lvitem.Tag

        Close()

    End Sub
    Private Sub lvCompanyHistory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvCompanyHistory.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The date boxes reload on LostFocus instead of on each keystroke, and InDate reads whatever
    ''' text the box holds at that moment.
    ''' </summary>
    Private Sub tbTXDateFrom_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTXDateFrom.LostFocus
        LoadCompanyHistoryListView()
    End Sub

    Private Sub tbTXDateFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTXDateFrom.TextChanged

    End Sub

    Private Sub tbTXDateFrom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTXDateFrom.Validating
        '//format the date
        tbTXDateFrom.Text = FormatDate(tbTXDateFrom.Text)
    End Sub

    Private Sub tbTXDateTo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTXDateTo.LostFocus
        LoadCompanyHistoryListView()
    End Sub

    Private Sub tbTXDateTo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTXDateTo.TextChanged

    End Sub

    Private Sub tbTXDateTo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTXDateTo.Validating
        '//format the date
        tbTXDateTo.Text = FormatDate(tbTXDateTo.Text)
    End Sub


    Private Sub cbFilterTXType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFilterTXType.SelectedIndexChanged
        LoadCompanyHistoryListView()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' InitialiseForm blocks reloads while it clears each control, so the following call does
        ' the single reload.
        InitialiseForm()
        LoadCompanyHistoryListView()
    End Sub

    ''' <summary>
    ''' Name filters reload on LostFocus instead of on each keystroke, so partly typed text does not
    ''' trigger queries.
    ''' </summary>
    Private Sub tbFilterCompany_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFilterCompany.LostFocus
        LoadCompanyHistoryListView()
    End Sub

    Private Sub tbFilterFirstName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFilterFirstName.LostFocus
        LoadCompanyHistoryListView()
    End Sub

    Private Sub tbFilterLastName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFilterLastName.LostFocus
        LoadCompanyHistoryListView()
    End Sub

    ''' <summary>
    ''' A starts-with box reruns the query at once, even when its text box is empty and the checkbox
    ''' changes nothing.
    ''' </summary>
    Private Sub chkCompanyStarts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompanyStarts.CheckedChanged
        LoadCompanyHistoryListView()
    End Sub

    Private Sub chkFirstNameStarts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFirstNameStarts.CheckedChanged
        LoadCompanyHistoryListView()
    End Sub

    Private Sub chkLastNameStarts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLastNameStarts.CheckedChanged
        LoadCompanyHistoryListView()
    End Sub


    Private Sub pbHelp15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHelp15.Click
        VIPCRM.DisplayHelp("15")
    End Sub

    ''' <summary>
    ''' The tooltip object is shared through VIPCRM, so the old tips are removed first; when the
    ''' setting is off, the form is left with no tooltips at all.
    ''' </summary>
    Private Sub SetToolTips()
        '//delete any existing tooltips
        VIPCRM.g_ToolTip.RemoveAll()

        If My.Settings.ToolTips = False Then
            Exit Sub
        Else
            ' The trailing newline puts a break between the title and the tip text.
            VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix: Transaction History" & vbNewLine
        End If

        VIPCRM.g_ToolTip.SetToolTip(Me.cbFilterUser, "Enables you to list all the transactions " & vbNewLine & "performed by an individual user.")
        VIPCRM.g_ToolTip.SetToolTip(Me.tbTXDateFrom, "Lists all the transactions from and " & vbNewLine & "including this date.")
        VIPCRM.g_ToolTip.SetToolTip(Me.tbTXDateTo, "Lists all the transactions up to and " & vbNewLine & "including this date.")
        VIPCRM.g_ToolTip.SetToolTip(Me.cbFilterTXType, "List user transactions by type ")
        VIPCRM.g_ToolTip.SetToolTip(Me.tbFilterCompany, "Lists all the transactions for a " & vbNewLine & "particular company name.")
        VIPCRM.g_ToolTip.SetToolTip(Me.tbFilterLastName, "Lists all the transactions for a " & vbNewLine & "particular last name.")
        VIPCRM.g_ToolTip.SetToolTip(Me.tbFilterFirstName, "Lists all the transactions for a " & vbNewLine & "particular first name.")
        VIPCRM.g_ToolTip.SetToolTip(Me.btnClear, "Removes all of the transaction filters")
        VIPCRM.g_ToolTip.SetToolTip(Me.btnRefresh, "Updates the list of transactions with the current filters applied")

    End Sub

End Class
