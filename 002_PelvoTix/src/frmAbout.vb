''' <summary>
''' Implements the About dialog. On load it applies the shared form setup, colours the two link
''' labels from settings, and reads the license RTF and logo bitmap from the "system" folder under
''' the application directory. A missing file is reported through the shared error form, and loading
''' carries on. The logo is held as a copied Bitmap that the form disposes when it closes. Link and
''' logo clicks open web pages in the default browser. Double-clicking a label sends the error file
''' and reports the outcome.
''' </summary>
Public Class frmAbout

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The logo is a Bitmap copy owned by this form, so it is freed here. Clearing the reference
    ''' stops anything from using the disposed image afterwards.
    ''' </summary>
    Private Sub frmAbout_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Call standard setup
        VIPCRM.SetupForm(Me)

        ' LinkColor is set as well as ForeColor so the links match the settings colour rather than
        ' the default link blue.
        llLCwebsite.ForeColor = My.Settings.ColorText
        llLCwebsite.LinkColor = My.Settings.ColorText
        llTCwebsite.ForeColor = My.Settings.ColorText
        llTCwebsite.LinkColor = My.Settings.ColorText

        ' Get Licence Agreement
        Dim strDir As String = My.Application.Info.DirectoryPath & "\system\LicenseAgreement.rtf"

        ' If the license is missing, a placeholder text is shown and the error is logged, and
        ' loading goes on to the logo.
        If My.Computer.FileSystem.FileExists(strDir) Then
            ' The file exists.
            rtbLicense.LoadFile(strDir)
        Else
            rtbLicense.Text = "License file missing"
            VIPCRM.g_frmError.ErrorMsg("License file missing: " & strDir)
        End If

        ' Get Logo
        Dim strDir2 As String = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, "system"), "zentelio.bmp")

        If My.Computer.FileSystem.FileExists(strDir2) Then
            ' The file exists.
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            ' Image.FromFile keeps the file locked while the image lives. Copying into a new
            ' Bitmap and disposing the original in the Using block releases the file, and the
            ' picture stays shown.
            Using imgLogo As Image = Image.FromFile(strDir2)
                PictureBox1.Image = New Bitmap(imgLogo)
            End Using
        Else
            VIPCRM.g_frmError.ErrorMsg("Failure to find logo: " & strDir2)
        End If

    End Sub

    Private Sub llLCwebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLCwebsite.LinkClicked
        ' Starting a URL opens it in the default browser. Any exception, such as no registered
        ' handler, is silently ignored.
        Try
            System.Diagnostics.Process.Start("http://www.design-studio.example")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Try
            System.Diagnostics.Process.Start("http://www.design-studio.example")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        ' SendErrorFile returns a Boolean. True shows a thank-you message, and False asks the user
        ' to check their internet connection.
        If VIPCRM.g_frmError.SendErrorFile Then
            MessageBox.Show("Error details sent to PelvoTix." & vbCrLf & vbCrLf & _
                        "Thank you", "Sending error details to PelvoTix", _
                        MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            MessageBox.Show("Unable to send error details to PelvoTix. " & vbCrLf & vbCrLf & _
                        "Please check you have a valid connection to the internet" _
                        , "Sending of error details failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub rtbLicense_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbLicense.SelectionChanged
        ' Any non-empty selection collapses back to the start, so the license text cannot be
        ' highlighted. The reset raises this event again, but the length is then 0, so it stops.
        If rtbLicense.SelectionLength > 0 Then
            rtbLicense.SelectionStart = 0
            rtbLicense.SelectionLength = 0
        End If
    End Sub

    Private Sub rtbLicense_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbLicense.TextChanged

    End Sub

    Private Sub llTCwebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llTCwebsite.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.crm-software.example")
        Catch ex As Exception
        End Try
    End Sub


End Class
