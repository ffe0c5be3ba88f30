''' <summary>
''' A dialog for adding or editing one row in the Purchases table, with its behaviour chosen by Mode
''' ("ADD" or "UPDATE"). For an update, PurchaseID selects the row, and Mode and PurchaseID must be
''' set before the form loads. Load fills the fields, then hooks every "tb" text box so that any
''' edit sets ChangeMade, which enables the Add/Update button. On click, ValidateChildren runs the
''' Validating handlers, which tidy values, keep the total in step and post errors to ssStatus. A
''' blank status means the input passed, so the row is inserted or updated and the form closes.
''' </summary>
Public Class frmPurchaseMaint
    Private m_ChangeMade As Boolean
    Private m_mode, m_PurchaseID As String

    Public Property ChangeMade() As Boolean
        Get
            Return m_ChangeMade
        End Get
        Set(ByVal value As Boolean)
            If value Then
                btnAddUpdate.Enabled = True
            Else
                btnAddUpdate.Enabled = False
            End If
            m_ChangeMade = value
        End Set
    End Property

    Public Property Mode() As String
        Get
            Return m_mode
        End Get
        Set(ByVal value As String)
            m_mode = value
        End Set
    End Property

    Public Property PurchaseID() As String
        Get
            Return m_PurchaseID
        End Get
        Set(ByVal value As String)
            m_PurchaseID = value
        End Set
    End Property

    Private Sub frmPurchaseMaint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' SetupForm and HideErrorStars run before the mode switch, so the form is prepared even
        ' when the mode turns out to be invalid.
        VIPCRM.SetupForm(Me)

        HideErrorStars()

        Select Case Mode
            Case "ADD"
                Me.Text = "PelvoTix: Add New Purchase to " & VIPCRM.Company
                btnAddUpdate.Text = "Add Purchase"
                ssStatus.Text = "Please enter details for new purchase"
                ' The new-purchase defaults start with a quantity of 1.00, so the total is filled
                ' as soon as a cost is entered.
                tbDate.Text = Format(Now(), "dd-MMM-yy")

                tbCost.Text = "0.00"
                tbQty.Text = "1.00"
                tbTotal.Text = "0.00"

            Case "UPDATE"
                Me.Text = "PelvoTix: Update Purchase for User " & VIPCRM.Company
                btnAddUpdate.Text = "Update Purchase"
                ssStatus.Text = "Update update Purchase details"
                LoadPurchaseDetails()
            Case Else
                VIPCRM.g_frmError.ErrorMsg("Invalid Mode passed to purchase maint: " & Mode)
                ' An unknown mode returns here, so no change handlers or tooltips are set up.
                Exit Sub
        End Select

        ' The handlers are attached only after the fields have been filled, so loading the
        ' defaults or the stored row does not count as a user edit. Only the form's direct child
        ' controls are scanned.
        Dim tb As TextBox

        For k As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls(k).Name.StartsWith("tb") Then
                tb = TryCast(Me.Controls(k), TextBox)
                AddHandler tb.TextChanged, AddressOf TextBoxUpdateMade
            End If
        Next

        ' This resets the flag and disables the button until the user types something.
        ChangeMade = False
        SetToolTips()
        Me.Activate()

    End Sub

    ''' <summary>
    ''' This reads the row whose PID equals PurchaseID into the fields, using the shared connection
    ''' cnn1. If no row matches, the fields keep whatever they held before.
    ''' </summary>
    Private Sub LoadPurchaseDetails()

        Dim sqlstr As String = ""

        sqlstr = "SELECT * FROM Purchases WHERE PID = ?"
        Dim cmdToDo As New System.Data.OleDb.OleDbCommand(sqlstr, VIPCRM.cnn1)
        ' OleDb binds "?" placeholders by position, so the parameter name is only a label.
        cmdToDo.Parameters.AddWithValue("@PID", PurchaseID)

        VIPCRM.cnn1.Open()

        Dim NoRecs As Integer = 0

        Try
            Dim r As System.Data.OleDb.OleDbDataReader
            Dim iQty, iCost, iTotal As Double
            r = cmdToDo.ExecuteReader()

            If (r.Read) Then

                Dim tmpStr As String = r(r.GetOrdinal("PDate")).ToString
                ' A stored date that will not parse leaves the date box blank rather than raising
                ' an error.
                If IsDate(tmpStr) Then
                    Dim dtmp As Date = CDate(tmpStr)
                    tbDate.Text = Format(dtmp, "dd-MMM-yy")
                Else
                    tbDate.Text = ""
                End If

                tbCode.Text = VIPCRM.DBValueCheck(r(r.GetOrdinal("PCode")).ToString)
                tbDesc.Text = VIPCRM.DBValueCheck(r(r.GetOrdinal("PDesc")).ToString)

                ' CDbl throws on a value it cannot convert, such as a null column. The Catch below
                ' reports that, and Finally still closes the shared connection.
                iCost = CDbl(r(r.GetOrdinal("PCost")))
                iQty = CDbl(r(r.GetOrdinal("PQty")))
                iTotal = CDbl(r(r.GetOrdinal("PTotal")))

                tbCost.Text = Format(iCost, "0.00")
                tbQty.Text = Format(iQty, "0.00")
                tbTotal.Text = Format(iTotal, "0.00")

            End If

            r.Close()

        Catch excpt As Exception
            VIPCRM.g_frmError.DBErrorMsg("Unable to load purchases to update", sqlstr, excpt)
        Finally
            VIPCRM.cnn1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' This is shared by every "tb" text box. It marks the form dirty and tints the edited box.
    ''' </summary>
    Private Sub TextBoxUpdateMade(ByVal sender As Object, ByVal e As System.EventArgs)
        ChangeMade = True
        Dim tb As TextBox = TryCast(sender, TextBox)
        tb.BackColor = My.Settings.ColorTextBoxEdit
    End Sub

    ''' <summary>
    ''' Error labels are found by their "lbErr" name prefix, so a new error label needs that prefix
    ''' to be reset here.
    ''' </summary>
    Private Sub HideErrorStars()
        Dim lb As Label

        For k As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls(k).Name.StartsWith("lbErr") Then
                lb = TryCast(Me.Controls(k), Label)
                lb.Hide()
            End If
        Next
    End Sub

    Private Sub btnAddUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUpdate.Click

        ' The status text doubles as the error flag. It is cleared first, and any Validating
        ' handler or the check below that finds a problem writes a message into it.
        ssStatus.Text = ""

        HideErrorStars()
        ' ValidateChildren raises Validating on the child controls. That reformats dates and
        ' numbers and recalculates the total before anything is saved.
        ValidateChildren()

        ' At least one of code or description is required. For example, a blank code with the
        ' description "Widget" passes this check.
        If Trim(tbCode.Text) = "" And Trim(tbDesc.Text) = "" Then
            ssStatus.Text = "Please enter either a Product Code or a Product Description"
            tbCode.BackColor = My.Settings.ColorTextBoxError
            tbDesc.BackColor = My.Settings.ColorTextBoxError
        Else
            tbCode.BackColor = My.Settings.ColorTextBoxEdit
            tbDesc.BackColor = My.Settings.ColorTextBoxEdit
        End If

        ' Any message from this check or from a Validating handler stops the save and leaves the
        ' form open.
        If ssStatus.Text <> "" Then Exit Sub

        If Mode = "ADD" Then
            AddPurchase()
        Else
            UpdatePurchase()
        End If

        ' The form closes after the save call returns.
        Me.Close()

    End Sub

    Private Sub tbDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDate.TextChanged

    End Sub

    ''' <summary>
    ''' This inserts a new row for the current company, recording the user and time as both creator
    ''' and last updater.
    ''' </summary>
    Private Sub AddPurchase()
        Dim cmdToDo As New OleDb.OleDbCommand()
        cmdToDo.CommandText = "INSERT INTO Purchases (PCID,PDate,PCode,PDesc,PCost,PQty,PTotal,PCreatedBy,PTimeCreated,PUpdatedBy,PTimeUpdated) " & _
                              "VALUES (?,?,?,?,?,?,?,?,?,?,?)"
        ' The parameters must be added in the same order as the column list, because the "?"
        ' placeholders are matched by position.
        cmdToDo.Parameters.AddWithValue("@PCID", VIPCRM.CompanyID)
        cmdToDo.Parameters.AddWithValue("@PDate", CDate(tbDate.Text).ToShortDateString())
        cmdToDo.Parameters.AddWithValue("@PCode", tbCode.Text)
        cmdToDo.Parameters.AddWithValue("@PDesc", tbDesc.Text)
        cmdToDo.Parameters.AddWithValue("@PCost", CDbl(tbCost.Text).ToString)
        cmdToDo.Parameters.AddWithValue("@PQty", CDbl(tbQty.Text).ToString)
        cmdToDo.Parameters.AddWithValue("@PTotal", CDbl(tbTotal.Text).ToString)
        cmdToDo.Parameters.AddWithValue("@PCreatedBy", VIPCRM.Username)
        cmdToDo.Parameters.AddWithValue("@PTimeCreated", Now().ToString)
        cmdToDo.Parameters.AddWithValue("@PUpdatedBy", VIPCRM.Username)
        cmdToDo.Parameters.AddWithValue("@PTimeUpdated", Now().ToString)
        cmdToDo.Connection = VIPCRM.cnn1
        Try
            VIPCRM.cnn1.Open()
            cmdToDo.ExecuteNonQuery()
        Catch excpt As Exception
            VIPCRM.g_frmError.DBErrorMsg("Failure to insert new purchase", cmdToDo.CommandText, excpt)
            ' On failure the note is not written. Finally still closes the connection first.
            Exit Sub
        Finally
            VIPCRM.cnn1.Close()
        End Try
        VIPCRM.AddNote("New purchase added", 1, "PURCHASE", "UNKNOWN")
    End Sub

    ''' <summary>
    ''' This overwrites the editable columns of the row PID = PurchaseID and stamps it with the
    ''' current user and time. The creator fields are left as they were.
    ''' </summary>
    Private Sub UpdatePurchase()
        Dim cmdToDo As New OleDb.OleDbCommand()
        cmdToDo.CommandText = "UPDATE Purchases SET PDate = ?," & _
                                                          "PCode = ?," & _
                                                          "PDesc = ?," & _
                                                          "PCost = ?," & _
                                                          "PQty = ?," & _
                                                          "PTotal = ?," & _
                                                          "PUpdatedBy = ?," & _
                                                          "PTimeUpdated = ? " & _
                                                          "WHERE PID = ?"
        cmdToDo.Parameters.AddWithValue("@PDate", CDate(tbDate.Text).ToShortDateString())
        cmdToDo.Parameters.AddWithValue("@PCode", tbCode.Text)
        cmdToDo.Parameters.AddWithValue("@PDesc", tbDesc.Text)
        cmdToDo.Parameters.AddWithValue("@PCost", CDbl(tbCost.Text))
        cmdToDo.Parameters.AddWithValue("@PQty", CDbl(tbQty.Text))
        cmdToDo.Parameters.AddWithValue("@PTotal", CDbl(tbTotal.Text))
        cmdToDo.Parameters.AddWithValue("@PUpdatedBy", VIPCRM.Username)
        cmdToDo.Parameters.AddWithValue("@PTimeUpdated", Now().ToString)
        ' PID comes last because its "?" is the last placeholder, in the WHERE clause.
        cmdToDo.Parameters.AddWithValue("@PID", PurchaseID)
        cmdToDo.Connection = VIPCRM.cnn1
        Try
            VIPCRM.cnn1.Open()
            cmdToDo.ExecuteNonQuery()
        Catch excpt As Exception
            VIPCRM.g_frmError.DBErrorMsg("Failure to update purchase", cmdToDo.CommandText, excpt)
            Exit Sub
        Finally
            VIPCRM.cnn1.Close()
        End Try
        VIPCRM.AddNote("Purchase updated", 1, "PURCHASE", "UNKNOWN")
    End Sub

    Private Sub tbDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbDate.Validating

        ' The colour is reset to white before the check, so a date that was red from an earlier
        ' error clears once it is valid.
        tbDate.BackColor = Color.White

        If Not IsDate(tbDate.Text) Then
            lbErrDate.Show()
            tbDate.BackColor = My.Settings.ColorTextBoxError
            ssStatus.Text = "Invalid date entered"
        Else
            Dim d As Date = CDate(tbDate.Text)
            ' Rewriting the text into the dd-MMM-yy format raises TextChanged, so tidying a date
            ' also marks the form as changed.
            tbDate.Text = Format(d, "dd-MMM-yy")
            lbErrDate.Hide()
        End If

    End Sub

    Private Sub tbCost_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCost.TextChanged

    End Sub

    ''' <summary>
    ''' This returns cost × quantity, or 0 if either box is not numeric. For example, "2.5" and "3"
    ''' give 7.5, while "abc" and "3" give 0.
    ''' </summary>
    Private Function CalcTotal() As Double

        If Not IsNumeric(tbCost.Text) Then Return 0
        If Not IsNumeric(tbQty.Text) Then Return 0
        Return CDbl(tbCost.Text) * CDbl(tbQty.Text)

    End Function

    Private Sub tbCost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCost.Validating

        ' A blank cost is treated as zero rather than as an error.
        If Trim(tbCost.Text) = "" Then tbCost.Text = "0.00"

        If Not IsNumeric(tbCost.Text) Then
            lbErrCost.Show()
            tbCost.BackColor = My.Settings.ColorTextBoxError
            ssStatus.Text = "Invalid Unit Cost entered"
        Else
            Dim d As Double
            d = CDbl(tbCost.Text)
            tbCost.Text = Format(d, "0.00")
            lbErrCost.Hide()
        End If

        ' The total is recomputed whether or not the cost is valid, so a bad cost sets the total
        ' to 0.00. Any total the user typed by hand is overwritten here.
        tbTotal.Text = Format(CalcTotal(), "0.00")

    End Sub

    Private Sub tbQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbQty.TextChanged

    End Sub

    Private Sub tbQty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbQty.Validating

        ' A blank quantity is treated as zero, which makes the total 0.00.
        If Trim(tbQty.Text) = "" Then tbQty.Text = "0.00"

        If Not IsNumeric(tbQty.Text) Then
            lbErrQty.Show()
            tbQty.BackColor = My.Settings.ColorTextBoxError
            ssStatus.Text = "Invalid Quantity entered"
        Else
            Dim d As Double
            d = CDbl(tbQty.Text)
            tbQty.Text = Format(d, "0.00")
            lbErrQty.Hide()
        End If

        ' The same recalculation as for the cost. For example, a cost of 2.50 and a quantity of 4
        ' give a total of 10.00.
        tbTotal.Text = Format(CalcTotal(), "0.00")
    End Sub

    Private Sub tbTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTotal.TextChanged

    End Sub

    Private Sub tbTotal_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTotal.Validating
        ' Only a blank total is recalculated. Any other value the user entered is kept, which lets
        ' the total differ from cost × quantity.
        If Trim(tbTotal.Text) = "" Then tbTotal.Text = Format(CalcTotal(), "0.00")

        If Not IsNumeric(tbTotal.Text) Then
            lbErrTotal.Show()
            tbTotal.BackColor = My.Settings.ColorTextBoxError
            ssStatus.Text = "Invalid Total entered"
        Else
            Dim d As Double
            d = CDbl(tbTotal.Text)
            tbTotal.Text = Format(d, "0.00")
            lbErrTotal.Hide()
        End If
    End Sub

    Private Sub pbHelp30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHelp30.Click
        VIPCRM.DisplayHelp("30")
    End Sub

    Private Sub SetToolTips()

        ' g_ToolTip is shared, so RemoveAll clears its tips from every control it is attached to.
        ' This happens even when tooltips are turned off in settings.
        VIPCRM.g_ToolTip.RemoveAll()

        If Not My.Settings.ToolTips Then Exit Sub

        VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix: Add/Update Purchase for a Contact" & vbCrLf

        VIPCRM.g_ToolTip.SetToolTip(tbDate, "The date that the purchase was made")
        VIPCRM.g_ToolTip.SetToolTip(tbCode, "The product code used by your business")
        VIPCRM.g_ToolTip.SetToolTip(tbDesc, "An English description of the product purchased")
        VIPCRM.g_ToolTip.SetToolTip(tbCode, "The product code used by your business")
        VIPCRM.g_ToolTip.SetToolTip(tbCost, "The price of the item purchased")
        VIPCRM.g_ToolTip.SetToolTip(tbQty, "The number of these products that the contact purchased")
        VIPCRM.g_ToolTip.SetToolTip(tbTotal, "The total value of the product purchased, automatically" & vbCrLf & _
                                    "calculated but can be overwritted")
        VIPCRM.g_ToolTip.SetToolTip(btnAddUpdate, "Add/updates the purchase for the contact")

    End Sub

End Class
