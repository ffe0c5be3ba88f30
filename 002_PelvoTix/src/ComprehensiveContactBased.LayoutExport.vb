' Exports the contact form's layout as comma-separated lines: the button writes layout.txt in My
' Documents and then opens it. ExportCurrentLayout replaces any existing file and selects each tab
' of tcContacts in turn. For each tab, WriteTabPageDetails writes a header line for the page and
' one line for each recognised control, which WriteTabPageLine formats. The Company tab is
' selected again at the end.
Imports System.IO
Imports System.DBNull
Imports System.Data.DataSet
Imports System.Data.OleDb
Partial Public Class ComprehensiveContactBased
    Inherits System.Windows.Forms.Form

#Region "Code for DB Extraction"

    Private Sub btnExportLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportLayout.Click

        ExportCurrentLayout(My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "layout.txt"))
        ' Process.Start opens the finished file in whatever program the system associates with
        ' .txt files.
        Diagnostics.Process.Start(My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "layout.txt"))

    End Sub

    ''' <summary>
    ''' Writes the layout of the six contact tab pages to csvfile, creating or overwriting it, and
    ''' reports the result in the status bar.
    ''' </summary>
    Public Sub ExportCurrentLayout(ByVal csvfile As String)
        Dim csvfs As FileStream
        Dim sSQL As String = ""
        Dim sw As StreamWriter

        ' A failed delete, typically because another program holds the file open, cancels the
        ' export before any tab is touched or any file is created.
        If File.Exists(csvfile) Then
            Try
                File.Delete(csvfile)
            Catch ex As Exception
                MessageBox.Show("Export file is already open. Please close the file or Export to a different name", "File open error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ssStatus.Text = "Database export cancelled"
                Exit Sub
            End Try
        End If

        csvfs = New FileStream(csvfile, FileMode.Create)
        sw = New StreamWriter(csvfs)

        ' Each page is selected before its controls are read because a control's Visible property
        ' reads False while its parent page is hidden, which would mark every control on an
        ' unselected tab as invisible.
        tcContacts.SelectedTab = tpCompany
        WriteTabPageDetails(tpCompany.Controls, sw)

        tcContacts.SelectedTab = tpPrimaryContact
        WriteTabPageDetails(tpPrimaryContact.Controls, sw)


        tcContacts.SelectedTab = tpSecondaryContact
        WriteTabPageDetails(tpSecondaryContact.Controls, sw)

        tcContacts.SelectedTab = tpOtherContacts
        WriteTabPageDetails(tpOtherContacts.Controls, sw)

        tcContacts.SelectedTab = tpPurchases
        WriteTabPageDetails(tpPurchases.Controls, sw)

        tcContacts.SelectedTab = tpDocuments
        WriteTabPageDetails(tpDocuments.Controls, sw)

        tcContacts.SelectedTab = tpCompany

        ' Closing the writer flushes its buffered lines to disk; without it the file could be left
        ' short.
        sw.Close()
        csvfs.Close()

        ssStatus.Text = "PelvoTix layout has been exported to " + csvfile

    End Sub

    ''' <summary>
    ''' The kind of each control is decided only by its name prefix, so the TryCast calls rely on
    ''' controls named tb, lb, cb and btn being TextBox, Label, ComboBox and Button.
    ''' </summary>
    Private Sub WriteTabPageDetails(ByRef control As Control.ControlCollection, ByRef sw As StreamWriter)
        Dim index As Integer
        Dim labelon As Boolean

        ' Header line: the tab control's name, -1 and False in place of tab order, the page name
        ' and caption, the tab control's bounds, -1 for alignment, and whether the page belongs to
        ' tcContacts.
        WriteTabPageLine("tcContacts", -1, False, control.Owner.Name, control.Owner.Text, tcContacts.Location.X, tcContacts.Location.Y, tcContacts.Size.Width, tcContacts.Size.Height, -1, tcContacts.TabPages.Contains(control.Owner), sw)

        For index = 0 To control.Count - 1
            If control(index).Name.StartsWith("tb") Then
                Dim tempTextBox As TextBox = TryCast(control(index), TextBox)
                WriteTabPageLine(control.Owner.Name, tempTextBox.TabIndex, tempTextBox.TabStop, tempTextBox.Name, "", tempTextBox.Location.X, tempTextBox.Location.Y, tempTextBox.Size.Width, tempTextBox.Size.Height, tempTextBox.TextAlign, tempTextBox.Visible, sw)
            End If
            If control(index).Name.StartsWith("lb") Then
                Dim tempLabel As Label = TryCast(control(index), Label)
                ' The lbUpdateDetails labels are left out of the export.
                If tempLabel.Name.StartsWith("lbUpdateDetails") Then Continue For
                labelon = tempLabel.Visible
                ' Error labels are always written as hidden, whatever their state during the
                ' export.
                If tempLabel.Name.StartsWith("lbErr") Then labelon = False
                WriteTabPageLine(control.Owner.Name, tempLabel.TabIndex, tempLabel.TabStop, tempLabel.Name, tempLabel.Text, tempLabel.Location.X, tempLabel.Location.Y, tempLabel.Size.Width, tempLabel.Size.Height, tempLabel.TextAlign, labelon, sw)
            End If
            If control(index).Name.StartsWith("ll") Then
                Dim tempLink As LinkLabel = TryCast(control(index), Label)
                WriteTabPageLine(control.Owner.Name, tempLink.TabIndex, tempLink.TabStop, tempLink.Name, "", tempLink.Location.X, tempLink.Location.Y, tempLink.Size.Width, tempLink.Size.Height, tempLink.TextAlign, tempLink.Visible, sw)
            End If
            If control(index).Name.StartsWith("cb") Then
                Dim tempComboBox As ComboBox = TryCast(control(index), ComboBox)
                ' A ComboBox has no TextAlign, so -1 fills the alignment column.
                WriteTabPageLine(control.Owner.Name, tempComboBox.TabIndex, tempComboBox.TabStop, tempComboBox.Name, "", tempComboBox.Location.X, tempComboBox.Location.Y, tempComboBox.Size.Width, tempComboBox.Size.Height, -1, tempComboBox.Visible, sw)
            End If
            If control(index).Name.StartsWith("btn") Then
                Dim tempButton As Button = TryCast(control(index), Button)
                ' Add, update and delete buttons are left out; only the other buttons are written.
                If tempButton.Name.StartsWith("btnAdd") Then Continue For
                If tempButton.Name.StartsWith("btnUpdate") Then Continue For
                If tempButton.Name.StartsWith("btnDelete") Then Continue For
                WriteTabPageLine(control.Owner.Name, tempButton.TabIndex, tempButton.TabStop, tempButton.Name, tempButton.Text, tempButton.Location.X, tempButton.Location.Y, tempButton.Size.Width, tempButton.Size.Height, tempButton.TextAlign, tempButton.Visible, sw)
            End If
        Next
    End Sub

    Private Sub WriteTabPageLine(ByVal tab As String, ByVal tabindex As Integer, ByVal tabstop As Boolean, ByVal name As String, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal align As Integer, ByVal visible As Boolean, ByRef sw As StreamWriter)
        Dim sSQL As String = ""

        ' Fields are joined without quotes. For example, a visible, left-aligned tbName on
        ' tpCompany with TabIndex 3 at (10,20), size 100x20, gives
        ' "tpCompany,3,True,tbName,,10,20,100,20,0,True". Text that contains a comma adds extra
        ' fields to its line.
        sSQL = tab + "," + tabindex.ToString + "," + tabstop.ToString + "," + name + "," + text + "," + x.ToString + "," + y.ToString + "," + width.ToString + "," + height.ToString + "," + align.ToString + "," + visible.ToString
        sw.WriteLine(sSQL)
    End Sub

#End Region

    Private Sub tpSecondaryContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
