' Stand-in for the outside RichTextBoxPrintCtrl control, which can't be had here: a RichTextBox
' that prints its plain text, in the box's font, one page at a time.
Namespace RichTextBoxPrintCtrl

    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ''' <summary>
        ''' Mono writes a character past U+00FF as \'hhhh, which no reader takes back, so the RTF
        ''' that it gives has such a character as \uN? instead, as RTF writes it.
        ''' </summary>
        Public Shadows Property Rtf As String
            Get
                Dim value As String = MyBase.Rtf
                For Each c As Char In Text.Distinct()
                    Dim code As Integer = AscW(c)
                    If code > 255 Then value = value.Replace("\'" & Hex(code), "\u" & (code - If(code > 32767, 65536, 0)).ToString & "?")
                Next
                Return value
            End Get
            Set(ByVal value As String)
                MyBase.Rtf = value
            End Set
        End Property

        ''' <summary>
        ''' Draws the text from charFrom up to charTo within e.MarginBounds and returns the index of
        ''' the first character that did not fit, or charTo when all of it did.
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            Dim text As String = Me.Text.Substring(charFrom, charTo - charFrom)
            Dim area As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height)
            Dim fitted, lines As Integer
            Using format As New StringFormat(StringFormatFlags.LineLimit)
                e.Graphics.MeasureString(text, Font, area, format, fitted, lines)
                e.Graphics.DrawString(text.Substring(0, fitted), Font, Brushes.Black, e.MarginBounds, format)
            End Using
            Return charFrom + fitted
        End Function

    End Class

End Namespace
