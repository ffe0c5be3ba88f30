Public Class frmWizard

    ''' <summary>
    ''' Stage runs THANKYOU, REGISTER, CREATEDB, COMPLETED, EXIT. FormClosing only skips its
    ''' confirmation prompt at EXIT, so any new stage must end by setting EXIT before Close.
    ''' </summary>
    Private m_stage As String = "THANKYOU"
    Private m_ValidDatabase As Boolean

    ''' <summary>
    ''' Reset to False on Load. Set True only by the Yes path after DatabaseValid passes, or by the
    ''' No path once frmNewDB has created one, so callers can read it once the form has closed.
    ''' </summary>
    Public Property ValidDatabase() As Boolean
        Get
            Return m_ValidDatabase
        End Get
        Set(ByVal value As Boolean)
            m_ValidDatabase = value
        End Set
    End Property

  

#Region "Form Management"

    ''' <summary>
    ''' Any close except the final Next (title bar, Alt+F4) asks first. The default button is No, so
    ''' pressing Enter cancels the close.
    ''' </summary>
    Private Sub frmWizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Dont bother asking when user clicks the next button
        If m_stage = "EXIT" Then Exit Sub

        Dim response As System.Windows.Forms.DialogResult
        response = MessageBox.Show("Are you sure you want to quit from the PelvoTix Wizard?", "PelvoTix", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        If response = Windows.Forms.DialogResult.Yes Then Exit Sub
        e.Cancel = True

    End Sub

    Private Sub frmWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Position the form. Note: dont forget to mark your main form AUTO load = NO else
        ' in the load event the form continuously reloads itself as the setup form loads
        ' the main form again - infinite loop!
        VIPCRM.SetupForm(Me)

        ' Initialise status strip
        ssStatus.Text = ""

        ' Initialise tooltips
        SetToolTips()

        ' Intialise globals
        ValidDatabase = False

        ' Load and display the wizard banner image taken from the last banner used within the database
        pbWizardBanner.Load(My.Settings.BannerImage)

        ' Hide fields and buttons until we required them to be visible
        btnNoDatabase.Hide()
        btnYesDatabase.Hide()
        RectangleShape2.Hide()
        lb1.Hide()
        lb2.Hide()
        lb3.Hide()
        lb4.Hide()
        lb5.Hide()
        lb6.Hide()
        lb7.Hide()
        tbCompany.Hide()
        tbVoucher.Hide()
        tbEmail.Hide()
        tbName.Hide()
        tbRefer.Hide()

        ' Show the very first wizard question
        lbQuestion.Text = "Thank you for installing PelvoTix. Let's spend a few moments configuring your new software."

    End Sub

#End Region


#Region "Button Click Events"

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Select Case m_stage

            Case "THANKYOU"
                m_stage = "REGISTER"
                RequestRegistrationDetails()

            Case "REGISTER"
                ' Only the email is checked. Name, company, voucher and referral may be empty and
                ' are passed on as typed.
                If Not IsValidEmail(tbEmail.Text) Then
                    tbEmail.BackColor = My.Settings.ColorTextBoxError
                    MessageBox.Show("Please supply a valid email address", "Email address required", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ssStatus.Text = "Please provide a valid email address"
                    Exit Sub
                End If
                ' Clears the error colour left by an earlier failed attempt.
                tbEmail.BackColor = Color.White

                ssStatus.Text = "Configuring PelvoTix..."
                lb1.Enabled = False
                lb2.Enabled = False
                lb3.Enabled = False
                lb4.Enabled = False
                lb5.Enabled = False
                lb6.Enabled = False
                lb7.Enabled = False
                tbCompany.Enabled = False
                tbEmail.Enabled = False
                tbName.Enabled = False
                tbVoucher.Enabled = False
                tbRefer.Enabled = False
                lbQuestion.Text = "Please what whilst PelvoTix is configured..."
                Cursor = Cursors.WaitCursor
                ' Forces a repaint so the disabled fields and wait message show before the calls
                ' below block the UI thread.
                Me.Refresh()

                ' Check for a valid voucher code. This will also create the necessary global
                ' settings file that configures PelvoTix app on startup
                VIPCRM.activation.CheckProductRegistration(14)

                ' Save registration information to the user settings file
                VIPCRM.activation.SetRegistrationValues(tbName.Text, tbCompany.Text, tbEmail.Text, tbVoucher.Text, tbRefer.Text)

                ' Restore controls back
                lb1.Enabled = True
                lb2.Enabled = True
                lb3.Enabled = True
                lb4.Enabled = True
                lb5.Enabled = True
                lb6.Enabled = True
                lb7.Enabled = True
                tbCompany.Enabled = True
                tbEmail.Enabled = True
                tbName.Enabled = True
                tbVoucher.Enabled = True
                tbRefer.Enabled = True
                Cursor = Cursors.Default
                ssStatus.Text = ""

                ' Hide all the previous wizard question marks
                RectangleShape2.Hide()
                lb1.Hide()
                lb2.Hide()
                lb3.Hide()
                lb4.Hide()
                lb5.Hide()
                lb6.Hide()
                lb7.Hide()
                tbCompany.Hide()
                tbVoucher.Hide()
                tbEmail.Hide()
                tbName.Hide()
                tbRefer.Hide()

                ' Next is hidden at this stage. Progress comes from the Yes/No buttons, which call
                ' WizardCompleted and move straight to COMPLETED.
                m_stage = "CREATEDB"
                lbQuestion.Text = "Has a PelvoTix database already been created on your computer or network?"

                ' These buttons now become visible
                btnNoDatabase.Show()
                btnYesDatabase.Show()
                btnNext.Hide()

            Case "CREATEDB"
                m_stage = "COMPLETED"

            Case "COMPLETED"
                ' EXIT must be set before Close, otherwise FormClosing would ask the user to
                ' confirm quitting a finished wizard.
                m_stage = "EXIT"
                Me.Close()

            Case Else
                MessageBox.Show("Invalid registration stage", "Wizard error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

        End Select

    End Sub

#End Region


#Region "Wizard functions"

    Private Function IsValidEmail(ByVal email As String) As Boolean

        ' Perform simple validation on the email address
        email = Trim(email)
        If email = "" Then Return False
        If Not email.Contains("@") Then Return False
        If Not email.Contains(".") Then Return False
        If Len(email) < 5 Then Return False
        If email.Contains("@.") Then Return False
        If email.Contains(".@") Then Return False

        Return True

    End Function

    Private Sub btnYesDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYesDatabase.Click

        ' A database has been found for TEAMcontact to use. Users choice
        Dim strOldDB As Object

        ' Take a copy and restore if new database not selected
        strOldDB = My.Settings.DBLocation

        ' Any result other than dbok returns before the connection string is touched.
        Select Case VIPCRM.SelectDatabase
            Case VIPCRM.DatabaseSelected.dbok
                ' Do nothing, code will be beneath
            Case Else
                ' No database selected or open cancelled
                Exit Sub
        End Select

        ' OK, we have a database that should be valid
        ' But we need to check before working with it
        ' Open and set the global connection to the selected DB
        VIPCRM.cnn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.DBLocation & ";User Id=;Password=;"

        ' The connection string already points at the new location, so this tests the newly
        ' selected file.
        If Not VIPCRM.DatabaseValid Then
            ' Invalid database selected, re-open previous database
            MessageBox.Show("Database is not a valid PelvoTix Database!", "Invalid Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' The setting and the connection string are both restored, so later code keeps using
            ' the previous database.
            My.Settings.DBLocation = strOldDB
            My.Settings.Save()

            ' Re-open the very same database that was open
            VIPCRM.cnn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.DBLocation & ";User Id=;Password=;"
            ' Note: we skip the datamodule call, this is not required at the moment and can have a circular open loop situation
            Exit Sub
        End If

        ' OK, we have a valid new database selected
        ValidDatabase = True
        WizardCompleted()

    End Sub

    Private Sub btnNoDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoDatabase.Click

        ' Attempt to intialise a database from one of the templates contained within the PROGRAMMER directory. 
        ' Request from user where to create new database

        Dim strOldDB As String = My.Settings.DBLocation

        ' New database form
        Dim frm As New frmNewDB
        ' Shown modally. The wizard only continues once frmNewDB has closed.
        Dim result As DialogResult = frm.ShowDialog()
        frm.Dispose()
        ' Cancelled or closed with no database created: the wizard stays on this question.
        If result <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' Database has been sucessfully selected and setup
        ValidDatabase = True
        WizardCompleted()

    End Sub


    Private Sub RequestRegistrationDetails()

        ' Prepare the form for user entry
        btnYesDatabase.Hide()
        btnNoDatabase.Hide()
        lbQuestion.Text = "To help our team at ZenteLio improve PelvoTix and to provide first class support please could you enter your details below"
        RectangleShape2.Show()
        lb1.Show()
        lb2.Show()
        lb3.Show()
        lb4.Show()
        lb5.Show()
        lb6.Show()
        lb7.Show()
        tbCompany.Show()
        tbEmail.Show()
        tbName.Show()
        tbVoucher.Show()
        tbRefer.Show()
        btnNext.Show()
        ' Email takes focus because it is the field Next validates.
        tbEmail.Select()

    End Sub


    ''' <summary>
    ''' Sets COMPLETED directly, so the next click on Next closes the form.
    ''' </summary>
    Private Sub WizardCompleted()


        lbQuestion.Text = "The TEAMcontact wizard is now complete, thankyou. To start using PelvoTix please click the 'Next' button below"
        btnNext.Show()
        btnYesDatabase.Hide()
        btnNoDatabase.Hide()
        m_stage = "COMPLETED"

    End Sub

    Private Sub tbEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEmail.TextChanged

    End Sub

#End Region



#Region "ToolTips"

    Private Sub SetToolTips()

        ' g_ToolTip is held on VIPCRM. RemoveAll drops every association already on it before this
        ' form's tips are added.
        VIPCRM.g_ToolTip.RemoveAll()
        VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix"

        VIPCRM.g_ToolTip.SetToolTip(tbVoucher, "Code can be found inside CD case, on a promotional leaflet" & vbCrLf & "or on the reverse of a PelvoTix business card")
        VIPCRM.g_ToolTip.SetToolTip(btnNoDatabase, "Select this option if this is the first time PelvoTix" & vbCrLf & _
                        "has been installed or if you would like to" & vbCrLf & _
                        "create another PelvoTix database")
        VIPCRM.g_ToolTip.SetToolTip(btnYesDatabase, "Select this option if you already have a PelvoTix" & vbCrLf & _
                        "database on this computer or your computer network")

    End Sub

#End Region


    Private Sub tbName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbName.TextChanged

    End Sub

    ''' <summary>
    ''' Validating fires when focus leaves the box, including when Next is clicked, so the
    ''' title-cased text is what gets saved.
    ''' </summary>
    Private Sub tbName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbName.Validating
        ' Convert to titlecase the user enter text
        tbName.Text = TitleCase(tbName.Text)
    End Sub

    Private Sub tbCompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCompany.TextChanged

    End Sub

    Private Sub tbCompany_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCompany.Validating
        ' Convert to titlecase the user enter text
        tbCompany.Text = TitleCase(tbCompany.Text)
    End Sub
End Class
