''' <summary>
''' Shows a modal options dialog whose check boxes and message text edit four settings, read back
''' through read-only properties after it closes. The constructor wires change handlers,
''' LaunchDialog seeds the controls and blocks in ShowDialog, and the OK or Cancel handler sets
''' DialogResult and closes. Any check box or text change enables OK. The adjust-times setting is
''' held inverted in its check box, so LaunchDialog and the property both negate it.
''' </summary>
Public Class frmOptions

    ' InitializeUI hooks the check boxes and disables OK until something changes; nothing called it.
    Public Sub New()
        InitializeComponent()
        InitializeUI()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        DialogResult = Windows.Forms.DialogResult.OK

        Close()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        DialogResult = Windows.Forms.DialogResult.Cancel

        Close()

    End Sub

    Public Function LaunchDialog(ByVal adjustAppointmentTimes As Boolean, ByVal displayMessage As Boolean, ByVal message As String, ByVal promptSaveChanges As Boolean) As DialogResult


        ' Seeding these boxes fires their CheckedChanged handlers when a value changes, which can
        ' enable OK and sync txtMessage.Enabled.
        chkAdjustAppointmentTimes.Checked = Not adjustAppointmentTimes
        chkDisplayMessage.Checked = displayMessage
        chkPrompt.Checked = promptSaveChanges

        ' message must not be Nothing; an empty string keeps the text box's current text.
        If message.Length > 0 Then
            txtMessage.Text = message
        End If

        ' Re-disables OK after the seeding above may have enabled it through OnUIDirtied, so only
        ' the user's changes unlock it.
        cmdOk.Enabled = False

        Return ShowDialog()

    End Function

    ' Initializes UI.
    '
    Private Sub InitializeUI()
        cmdOk.Enabled = False

        AddHandler chkAdjustAppointmentTimes.CheckedChanged, AddressOf OnCheckedChanged
        AddHandler chkDisplayMessage.CheckedChanged, AddressOf OnCheckedChanged
        AddHandler chkPrompt.CheckedChanged, AddressOf OnCheckedChanged

        AddHandler chkAdjustAppointmentTimes.CheckedChanged, AddressOf OnUIDirtied
        AddHandler chkDisplayMessage.CheckedChanged, AddressOf OnUIDirtied
        AddHandler chkPrompt.CheckedChanged, AddressOf OnUIDirtied
        AddHandler txtMessage.TextChanged, AddressOf OnUIDirtied

    End Sub

    ' Event handler to enable/disable controls.
    '
    Private Sub OnCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

        Dim checkbox As CheckBox
        ' Only the three check boxes are hooked to this handler, so the cast holds.
        checkbox = CType(sender, CheckBox)

        ' Disable Message TextBox if Message CheckBox is unchecked.
        '
        If checkbox Is chkDisplayMessage Then
            txtMessage.Enabled = checkbox.Checked
        End If

    End Sub

    ' Event handler to enable "OK" button on any control interaction.
    '
    Private Sub OnUIDirtied(ByVal sender As Object, ByVal e As EventArgs)
        cmdOk.Enabled = True
    End Sub

#Region "Properties"

    ' Adjust Appointment Times dialog box.
    '
    Public ReadOnly Property AdjustAppointmentTimes() As Boolean
        Get
            Return Not chkAdjustAppointmentTimes.Checked
        End Get
    End Property

    ' Display Message dialog box.
    '
    Public ReadOnly Property DisplayMessage() As String
        Get
            Return chkDisplayMessage.Checked
        End Get
    End Property

    ' Prompt Save Changes dialog box.
    '
    Public ReadOnly Property PromptSaveChanges() As Boolean
        Get
            Return chkPrompt.Checked
        End Get
    End Property

    ' Message dialog box.
    '
    Public ReadOnly Property Message() As String
        Get
            ' Assigning Text in code clears Modified, so text seeded by LaunchDialog reads as
            ' empty unless the user edits it.
            If txtMessage.Text.Length = 0 Or txtMessage.Modified = False Then
                Return String.Empty
            Else
                Return txtMessage.Text
            End If
        End Get
    End Property
#End Region

End Class
