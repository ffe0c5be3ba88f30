''' <summary>
''' Wrapped around a text box, it keeps in the box only characters of validChars, and as the first
''' character only one of validFirstChars, whether they are typed, pasted or set.
''' </summary>
Public Class LCtbWrapperValidCharsOnly

    Private WithEvents m_textBox As TextBox
    Private ReadOnly m_validChars As String
    Private ReadOnly m_validFirstChars As String

    Public Sub New(ByVal textBox As TextBox, ByVal validChars As String, ByVal validFirstChars As String)
        m_textBox = textBox
        m_validChars = validChars
        m_validFirstChars = validFirstChars
    End Sub

    Private Sub m_textBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_textBox.TextChanged
        Dim kept As New System.Text.StringBuilder
        For Each c As Char In m_textBox.Text
            If If(kept.Length = 0, m_validFirstChars, m_validChars).Contains(c) Then kept.Append(c)
        Next
        If kept.Length = m_textBox.TextLength Then Exit Sub

        ' The caret stays after the last character typed, less those taken out.
        Dim caret As Integer = m_textBox.SelectionStart - (m_textBox.TextLength - kept.Length)
        m_textBox.Text = kept.ToString
        m_textBox.SelectionStart = Math.Max(0, caret)
    End Sub

End Class
