' Exports the position, size and visibility of the controls on the contacts tab control to a
' comma-separated text file, then opens that file. The button handler builds a path in the user's
' Documents folder and calls ExportCurrentLayout. ExportCurrentLayout removes any old file, then
' selects six tab pages in turn and passes each page's controls to WriteTabPageDetails.
' WriteTabPageDetails filters the controls by name prefix and hands each one's properties to
' WriteTabPageLine, which writes one line. A single StreamWriter is shared by all these calls and
' is closed only after the last tab has been written.
Partial Public Class SimplifiedCompany
    Inherits System.Windows.Forms.Form

    Private Sub btnExportLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportLayout.Click
        ExportCurrentLayout(My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "layout.txt"))
        ' This opens the file with the program associated with .txt files. It runs even when the
        ' export stops early, in which case the file already on disk is opened.
        Process.Start(My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "layout.txt"))
    End Sub


    Sub ExportCurrentLayout(ByVal csvfile As String)

        Dim strline As String, fs As IO.FileStream, sw As IO.StreamWriter
        strline = ""
        ' Deleting first shows up a file that is locked, for example one still open in another
        ' program. In that case the user is warned, the status shows the export as cancelled, and
        ' nothing is written.
        If IO.File.Exists(csvfile) Then
            Try
                IO.File.Delete(csvfile)
            Catch ex As Exception
                MessageBox.Show("Export file is already open. Please close the file or Export to a different name", "File open error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ssStatus.Text = "Database export cancelled"
                Exit Sub
            End Try
        End If

        fs = New IO.FileStream(csvfile, System.IO.FileMode.Create)
        sw = New IO.StreamWriter(fs)
        ' The groups of lines in the file follow this order of tabs: company, primary contact,
        ' secondary contact, other contacts, purchases, documents.
        Me.tcContacts.SelectedTab = tpCompany
        WriteTabPageDetails(tpCompany.Controls, sw)
        tcContacts.SelectedTab = tpPrimaryContact
        WriteTabPageDetails(tpPrimaryContact.Controls, sw)
        Me.tcContacts.SelectedTab = tpSecondaryContact
        WriteTabPageDetails(tpSecondaryContact.Controls, sw)
        Me.tcContacts.SelectedTab = tpOtherContacts
        WriteTabPageDetails(tpOtherContacts.Controls, sw)
        Me.tcContacts.SelectedTab = tpPurchases
        WriteTabPageDetails(tpPurchases.Controls, sw)
        Me.tcContacts.SelectedTab = tpDocuments
        WriteTabPageDetails(tpDocuments.Controls, sw)

        Me.tcContacts.SelectedTab = tpCompany

        'close files and resources
        sw.Close()
        ' The writer is closed before the stream so its buffered lines are flushed first.
        fs.Close()

        ssStatus.Text = "PelvoTix layout has been exported to " & csvfile

    End Sub

    ''' <summary>
    ''' A header line for the tab control comes first. It puts the page's name and caption in the
    ''' name and text columns, -1 in the tab index and align columns, and whether the page belongs
    ''' to tcContacts in the visible column.
    ''' </summary>
    Private Sub WriteTabPageDetails(ByRef control As System.Windows.Forms.Control.ControlCollection, ByRef sw As IO.StreamWriter)

        WriteTabPageLine("tcContacts", -1, False, control.Owner.Name, control.Owner.Text, tcContacts.Location.X, tcContacts.Location.Y, tcContacts.Size.Width, tcContacts.Size.Height, -1, tcContacts.TabPages.Contains(CType(control.Owner, TabPage)), sw)

        ' Only direct children of the page are visited. Controls whose names start with none of
        ' tb, lb, ll, cb or btn are not written.
        For ctrl = 0 To control.Count - 1
            If control.Item(ctrl).Name.StartsWith("tb") Then
                With TryCast(control.Item(ctrl), TextBox)
                    ' The text column is left empty, so what is typed in the box does not reach
                    ' the file.
                    WriteTabPageLine(control.Owner.Name, .TabIndex, .TabStop, .Name, "", .Location.X, .Location.Y, .Size.Width, .Size.Height, .TextAlign, .Visible, sw)
                End With
            End If
            If control.Item(ctrl).Name.StartsWith("lb") Then
                With TryCast(control.Item(ctrl), Label)
                    If .Name.StartsWith("lbUpdateDetails") Then
                        Continue For
                    End If

                    Dim visible As Boolean = .Visible
                    ' Error labels are always recorded as hidden, even if one is showing when the
                    ' export runs.
                    If .Name.StartsWith("lbErr") Then
                        visible = False
                    End If

                    WriteTabPageLine(control.Owner.Name, .TabIndex, .TabStop, .Name, .Text, .Location.X, .Location.Y, .Size.Width, .Size.Height, .TextAlign, visible, sw)
                End With
            End If
            If control.Item(ctrl).Name.StartsWith("ll") Then
                With CType(TryCast(control.Item(ctrl), Label), LinkLabel)
                    WriteTabPageLine(control.Owner.Name, .TabIndex, .TabStop, .Name, "", .Location.X, .Location.Y, .Size.Width, .Size.Height, .TextAlign, .Visible, sw)
                End With
            End If
            If control.Item(ctrl).Name.StartsWith("cb") Then
                With TryCast(control.Item(ctrl), ComboBox)
                    ' The align column gets -1 because no alignment is read from combo boxes.
                    WriteTabPageLine(control.Owner.Name, .TabIndex, .TabStop, .Name, "", .Location.X, .Location.Y, .Size.Width, .Size.Height, -1, .Visible, sw)
                End With
            End If
            If control.Item(ctrl).Name.StartsWith("btn") Then
                With TryCast(control.Item(ctrl), Button)
                    ' Add, update and delete buttons are left out. Other buttons are written with
                    ' their captions.
                    If .Name.StartsWith("btnAdd") Then
                        Continue For
                    End If
                    If .Name.StartsWith("btnUpdate") Then
                        Continue For
                    End If
                    If .Name.StartsWith("btnDelete") Then
                        Continue For
                    End If
                    WriteTabPageLine(control.Owner.Name, .TabIndex, .TabStop, .Name, .Text, .Location.X, .Location.Y, .Size.Width, .Size.Height, .TextAlign, .Visible, sw)
                End With
            End If
        Next

    End Sub

    Private Sub WriteTabPageLine(ByVal tab As String, ByVal tabindex As Integer,
                                  ByVal tabstop As Boolean, ByVal name As String,
                                  ByVal text As String, ByVal x As Integer, ByVal y As Integer,
                                  ByVal width As Integer, ByVal height As Integer, ByVal align As Integer,
                                  ByVal visible As Boolean, ByRef sw As IO.StreamWriter)

        Dim strline As String = ""

        ' The eleven values are joined without quoting. Alignment is written as its numeric value
        ' and flags as True or False. For example, a left-aligned text box tbName on tpCompany
        ' with tab index 3, at (10,20) and 100 by 20, gives
        ' "tpCompany,3,True,tbName,,10,20,100,20,0,True".
        strline = tab & "," & tabindex.ToString & "," & tabstop.ToString & "," & name & "," & text & "," & x.ToString & "," & y.ToString & "," & width.ToString & "," & height.ToString & "," &
            align.ToString & "," & visible.ToString
        sw.WriteLine(strline)

    End Sub

    Private Sub SimplifiedCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
