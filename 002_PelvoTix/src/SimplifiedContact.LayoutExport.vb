' Writes the position, size, tab order and visibility of the contact form's controls to a
' comma-separated text file, one line per control. The button handler exports to a file in My
' Documents and then opens it. ExportCurrentLayout owns the writer and selects six tab pages in a
' fixed order. For each page it calls WriteTabPageDetails, which writes a header line for the page
' and then picks controls by name prefix. Every line is formatted by WriteTabPageLine, so all rows
' share the same eleven fields.
Partial Public Class SimplifiedContact
    Inherits System.Windows.Forms.Form

    Private Sub btnExportLayout_Click(sender As Object, e As EventArgs) Handles btnExportLayout.Click
        ' The same path is built twice, so the file that is opened is the one just written.
        ExportCurrentLayout(My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "layout.txt"))
        Process.Start(My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "layout.txt"))
    End Sub

    Public Sub ExportCurrentLayout(csvfile As String)
        Dim Filestream As System.IO.FileStream
        Dim ControlName As String = ""
        Dim StreamWriter As System.IO.StreamWriter
        ' An existing file is deleted first; if that fails (for example, because another program
        ' holds it open), nothing is written and the status bar reports the cancellation.
        If System.IO.File.Exists(csvfile) Then
            Try
                'try deleting it
                System.IO.File.Delete(csvfile)
            Catch Ex As Exception
                'if the old file is open, we cannot delete or re-export this file
                MessageBox.Show("Export file is already open. Please close the file or Export to a different name", "File open error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ssStatus.Text = "Database export cancelled"
                Exit Sub
            End Try
        End If
        Filestream = New System.IO.FileStream(csvfile, System.IO.FileMode.Create)
        StreamWriter = New System.IO.StreamWriter(Filestream)

        ' Each page is made the selected tab before its controls are written, and the company page
        ' is selected again at the end so the form returns to it.
        tcContacts.SelectedTab = tpCompany
        WriteTabPageDetails(tpCompany.Controls, StreamWriter)
        tcContacts.SelectedTab = tpPrimaryContact
        WriteTabPageDetails(tpPrimaryContact.Controls, StreamWriter)
        tcContacts.SelectedTab = tpSecondaryContact
        WriteTabPageDetails(tpSecondaryContact.Controls, StreamWriter)
        tcContacts.SelectedTab = tpOtherContacts
        WriteTabPageDetails(tpOtherContacts.Controls, StreamWriter)
        tcContacts.SelectedTab = tpPurchases
        WriteTabPageDetails(tpPurchases.Controls, StreamWriter)
        tcContacts.SelectedTab = tpDocuments
        WriteTabPageDetails(tpDocuments.Controls, StreamWriter)
        tcContacts.SelectedTab = tpCompany

        ' Closing the writer flushes its buffered lines to disk before the stream is closed.
        StreamWriter.Close()
        Filestream.Close()

        ssStatus.Text = "PelvoTix layout has been exported to " & csvfile
    End Sub

    Private Sub WriteTabPageDetails(ByRef control As System.Windows.Forms.Control.ControlCollection, ByRef sw As System.IO.StreamWriter)
        ' Header row for the page: the tab control's location and size, -1 for tab index and
        ' alignment, the page caption as text, and in the visible field whether the page belongs
        ' to tcContacts.
        WriteTabPageLine("tcContacts", -1, False, control.Owner.Name, control.Owner.Text, tcContacts.Location.X, tcContacts.Location.Y, tcContacts.Size.Width, tcContacts.Size.Height, -1, tcContacts.TabPages.Contains(DirectCast(control.Owner, TabPage)), sw)

        Dim indx As Integer
        Dim tb As TextBox
        Dim lb As Label
        Dim visibility As Boolean
        Dim ll As LinkLabel
        Dim cb As ComboBox
        Dim btn As Button

        ' Only the page's direct children are visited; controls inside panels or group boxes on
        ' the page are not listed.
        For indx = 0 To control.Count - 1
            'write textboxes
            If control.Item(indx).Name.StartsWith("tb") Then
                tb = TryCast(control.Item(indx), TextBox)
                ' Textbox contents are not exported, only geometry and tab settings.
                WriteTabPageLine(control.Owner.Name, tb.TabIndex, tb.TabStop, tb.Name, "", tb.Location.X, tb.Location.Y, tb.Size.Width, tb.Size.Height, tb.TextAlign, tb.Visible, sw)
            End If

            'Write labels (except for lbUpdate msgs
            If control.Item(indx).Name.StartsWith("lb") Then
                lb = TryCast(control.Item(indx), Label)
                ' Update-message labels are left out, and error labels are always written as
                ' invisible, whatever their current state.
                If lb.Name.StartsWith("lbUpdateDetails") Then
                    Continue For
                End If
                visibility = lb.Visible
                If lb.Name.StartsWith("lbErr") Then visibility = False
                WriteTabPageLine(control.Owner.Name, lb.TabIndex, lb.TabStop, lb.Name, lb.Text, lb.Location.X, lb.Location.Y, lb.Size.Width, lb.Size.Height, lb.TextAlign, visibility, sw)
            End If

            'Write LinkLlabels
            If control.Item(indx).Name.StartsWith("ll") Then
                ll = DirectCast(TryCast(control.Item(indx), Label), LinkLabel)
                WriteTabPageLine(control.Owner.Name, ll.TabIndex, ll.TabStop, ll.Name, "", ll.Location.X, ll.Location.Y, ll.Size.Width, ll.Size.Height, ll.TextAlign, ll.Visible, sw)
            End If

            'combobox
            If control.Item(indx).Name.StartsWith("cb") Then
                cb = TryCast(control.Item(indx), ComboBox)
                ' Combo boxes have no alignment value here, so -1 is written.
                WriteTabPageLine(control.Owner.Name, cb.TabIndex, cb.TabStop, cb.Name, "", cb.Location.X, cb.Location.Y, cb.Size.Width, cb.Size.Height, -1, cb.Visible, sw)
            End If

            'button
            If control.Item(indx).Name.StartsWith("btn") Then
                btn = TryCast(control.Item(indx), Button)
                ' Add, update and delete buttons are not exported.
                If btn.Name.StartsWith("btnAdd") Then Continue For
                If btn.Name.StartsWith("btnUpdate") Then Continue For
                If btn.Name.StartsWith("btnDelete") Then Continue For
                WriteTabPageLine(control.Owner.Name, btn.TabIndex, btn.TabStop, btn.Name, btn.Text, btn.Location.X, btn.Location.Y, btn.Size.Width, btn.Size.Height, btn.TextAlign, btn.Visible, sw)
            End If
        Next indx
    End Sub

    Private Sub WriteTabPageLine(ByVal tab As String, ByVal tabindex As Integer, ByVal tabstop As Boolean _
        , ByVal name As String, ByVal text As String _
        , ByVal x As Integer, ByVal y As Integer _
        , ByVal width As Integer, ByVal height As Integer _
        , ByVal align As Integer, ByVal visible As Boolean, ByRef sw As System.IO.StreamWriter)

        Dim csvLine As String = ""

        ' Fields are joined without quoting. For example, a left-aligned textbox gives
        ' "tpCompany,3,True,tbName,,12,40,200,20,0,True", where alignment is written as its
        ' integer value and Booleans as True/False.
        csvLine = tab & "," & tabindex.ToString & "," & tabstop.ToString & "," & name & "," & text _
        & "," & x.ToString & "," & y.ToString _
        & "," & width.ToString & "," & height.ToString & "," & align.ToString & "," & visible.ToString

        sw.WriteLine(csvLine)
    End Sub

    Private Sub SimplifiedContact_Load(sender As Object, e As EventArgs)

    End Sub
End Class
