''' <summary>
''' A dialog that collects one note's colour, text and type and keeps them in three properties for
''' the caller to read after the form closes. On load it fills the type list with GENERAL and the
''' USER rows of NoteTypes, selects black, and disables creating new types for non-admin users.
''' Pressing btnNote copies the radio buttons, text box and combo into the properties and closes the
''' form. Closing any other way leaves the properties as they stood, with the type set to GENERAL by
''' the load.
''' </summary>
Public Class frmNoteAdd


    Private g_strNoteDetail As String = ""
    Private g_intNoteColour As Integer = 1	'red is 2, green is 0, black is 1
    Private g_strNoteType As String = ""

    Public Property NoteType() As String
        Get
            Return g_strNoteType
        End Get
        Set(ByVal Value As String)
            g_strNoteType = Value

        End Set
    End Property

    Public Property NoteColour() As Integer
        Get
            Return g_intNoteColour
        End Get
        Set(ByVal Value As Integer)
            g_intNoteColour = Value

        End Set
    End Property

    Public Property NoteDetail() As String
        Get
            Return g_strNoteDetail
        End Get
        Set(ByVal Value As String)
            g_strNoteDetail = Value

        End Set
    End Property

    Private Sub btnNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNote.Click

        'set properties
        If rbGreen.Checked Then NoteColour = 0
        ' The checks run green, black, red, so if no radio button is checked the colour keeps its
        ' earlier value.
        If rbBlack.Checked Then NoteColour = 1
        If rbRed.Checked Then NoteColour = 2
        NoteDetail = tbNewNote.Text
        NoteType = cbNoteType.Text

        Me.Close()

    End Sub

    Private Sub frmNoteAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VIPCRM.SetupForm(Me)
        LoadNoteTypes()

        Me.Text = "PelvoTix: Add note to company " & VIPCRM.Company.ToUpper

        rbBlack.Checked = True

        If Not VIPCRM.AdminUser Then
            btnNewNoteType.Enabled = False
        End If
        SetToolTips()
        Me.Activate()
    End Sub

    Private Sub LoadNoteTypes()

        cbNoteType.Items.Clear()

        'add GENERAL - always be our default
        cbNoteType.Items.Add("GENERAL")

        'get every NoteType
        BSLoadCombo(cbNoteType, "NoteTypes", "NTName", "NTType = 'USER'", False)
        cbNoteType.Sorted = True
        ' Sorting can move GENERAL away from the top, so it is selected by its text rather than by
        ' its index.
        cbNoteType.Text = "GENERAL"
        NoteType = "GENERAL"

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    Private Sub btnNewNoteType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewNoteType.Click

        Dim frmAddNoteType As New frmDBTypeMaint

        'set properties
        frmAddNoteType.DBType = "NT"

        frmAddNoteType.ShowDialog()

        'reload cbNoteType
        Dim strLastSelection As String = cbNoteType.Text
        cbNoteType.Items.Clear()
        LoadNoteTypes()
        ' LoadNoteTypes resets both the combo and NoteType to GENERAL. Only the combo text is
        ' restored to the user's earlier choice here; NoteType is set from it again when btnNote
        ' is pressed.
        cbNoteType.Text = strLastSelection

    End Sub

    Private Sub pbHelp17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHelp17.Click
        VIPCRM.DisplayHelp("17")
    End Sub

    Private Sub SetToolTips()
        ' The shared tooltip is cleared before the setting is checked, so tooltips left from
        ' another form are removed even when tooltips are turned off.
        VIPCRM.g_ToolTip.RemoveAll()

        If Not My.Settings.ToolTips Then Exit Sub

        VIPCRM.g_ToolTip.ToolTipTitle = "PelvoTix: Add Note to Contact" & vbCrLf

        VIPCRM.g_ToolTip.SetToolTip(cbNoteType, "Defines the type of note that you are creating")
        VIPCRM.g_ToolTip.SetToolTip(btnNewNoteType, "Allows you to create and maintain Note Types used" & vbCrLf & "within PelvoTix")
        VIPCRM.g_ToolTip.SetToolTip(rbBlack, "Click Neutral if this is a standard note")
        VIPCRM.g_ToolTip.SetToolTip(rbRed, "Click Bad if this is a warning to you or other users of PelvoTix" & vbCrLf & "about this contact")
        VIPCRM.g_ToolTip.SetToolTip(rbGreen, "Click Green if this is a positive note about this contact")
        VIPCRM.g_ToolTip.SetToolTip(btnNote, "Adds this note to the current contact")

    End Sub
End Class
