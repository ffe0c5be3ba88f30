''' <summary>
''' Shows the text set through Message in a label when the form loads, with a progress bar that
''' appears only when its Maximum is above zero.
''' </summary>
Public Class frmMessage
    Public Property Message() As String
        Get
            Return m_message
        End Get
        Set(ByVal value As String)
            m_message = value
        End Set
    End Property
    Private m_message As String

    Private Sub frmMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        VIPCRM.SetupForm(Me)

        ' A bar whose Maximum is 0 stays hidden, so the form shows the text alone.
        ProgressBar1.Hide()
        lbMessage.Text = Message
        If ProgressBar1.Maximum > 0 Then ProgressBar1.Show()

        ' Repaints the form at once so the text and bar are drawn straight away.
        Me.Refresh()
        Me.Update()
    End Sub

    Private Sub frmMessage_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub frmMessage_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    Private Sub RectangleShape1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
