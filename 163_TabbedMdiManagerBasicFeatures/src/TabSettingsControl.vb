' A user control for editing an MdiTabSettings object. Assigning TabSettings unhooks the previous
' object's SubObjectPropChanged event, loads the new object's values into combos, check boxes, an
' up-down and a property grid, and then hooks the new object. User edits in those controls are
' written straight back to the settings, and change notifications whose trigger source is the
' settings object reload the controls. The _isInitializing flag is set while the controls are
' loaded, which keeps the change handlers from writing the loaded values back. Utilities fills
' enum combos and converts between DefaultableBoolean and CheckState, and AppearanceWrapper gives
' each appearance object a display name in the appearance combo.
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabs

Imports System.Windows.Forms

Public Class TabSettingsControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The settings object being edited; when it is Nothing the control is cleared and disabled.
    ''' </summary>
    Private _tabSettings As MdiTabSettings = Nothing
    ''' <summary>
    ''' True only inside Initialize, so every control change handler can tell programmatic loading
    ''' apart from user input.
    ''' </summary>
    Private _isInitializing As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property TabSettings() As MdiTabSettings
        Get
            Return _tabSettings
        End Get
        Set(ByVal value As MdiTabSettings)
            ' The reference comparison makes assigning the same object a no-op, so its handler is
            ' never attached twice.
            If _tabSettings IsNot value Then
                ' This must run before the field is replaced, because UnhookSettings reads
                ' TabSettings to find the old object.
                UnhookSettings()
                _tabSettings = value
                Me.Initialize()
                Me.HookSettings()
            End If
        End Set
    End Property

    Private Sub UnhookSettings()
        If Me.TabSettings IsNot Nothing Then
            RemoveHandler Me.TabSettings.SubObjectPropChanged, AddressOf Me.OnSettingsPropertyChanged
        End If
    End Sub

    Private Sub HookSettings()
        If Me.TabSettings IsNot Nothing Then
            AddHandler Me.TabSettings.SubObjectPropChanged, AddressOf Me.OnSettingsPropertyChanged
        End If
    End Sub

    ''' <summary>
    ''' Called when the TabSettings object has fired a SubObjectPropChanged event. 
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Refresh the display if the cause is not the user changing the form as this could be Undo/Redo.
    ''' </remarks>
    Private Sub OnSettingsPropertyChanged(ByVal e As PropChangeInfo)

        ' Notifications that arrive while the controls are being filled are ignored.
        If _isInitializing = True Then
            Return
        End If

        ' The controls are reloaded when the root trigger's source is the settings object itself;
        ' changes triggered by another source leave them as they are.
        If e.FindTrigger(Nothing).Source Is Me.TabSettings Then
            Me.Initialize()
        End If
    End Sub

#Region "Private Members"
    Private Sub Initialize()
        _isInitializing = True

        ' The Finally block resets the flag even if loading throws; otherwise every handler would
        ' stay muted for good.
        Try
            InitializeSettings()
        Finally
            _isInitializing = False
        End Try
    End Sub

    Private Sub InitializeSettings()
        Dim settings As MdiTabSettings = Me.TabSettings

        If settings Is Nothing Then
            Utilities.ClearCombo(Me.cboAllowDrag)
            Utilities.ClearCombo(Me.cboAppearances)
            Utilities.ClearCombo(Me.cboDisplayFormIcon)
            Utilities.ClearCombo(Me.cboTabCloseAction)
            Utilities.ClearCombo(Me.cboCloseButtonAlignment)
            Utilities.ClearCombo(Me.cboCloseButtonVisibility)
            Me.chkAllowClose.CheckState = CheckState.Indeterminate
            Me.chkHotTrack.CheckState = CheckState.Indeterminate
            ' With no settings, the up-down shows -1 instead of a width.
            Me.upTabWidth.Value = -1
            Me.propGridAppearances.SelectedObject = Nothing
            Me.Enabled = False
            Return

        End If

        ' Each InitializeCombo call selects an item, which raises ComboSelectedIndexChanged; the
        ' handler returns early because _isInitializing is set.
        Utilities.InitializeCombo(settings.AllowDrag, Me.cboAllowDrag)
        Utilities.InitializeCombo(settings.DisplayFormIcon, Me.cboDisplayFormIcon)
        Utilities.InitializeCombo(settings.TabCloseAction, Me.cboTabCloseAction)
        Utilities.InitializeCombo(settings.CloseButtonAlignment, Me.cboCloseButtonAlignment)
        Utilities.InitializeCombo(settings.CloseButtonVisibility, Me.cboCloseButtonVisibility)

        Me.chkAllowClose.CheckState = Utilities.GetCheckState(settings.AllowClose)
        Me.chkHotTrack.CheckState = Utilities.GetCheckState(settings.HotTrack)
        Me.upTabWidth.Value = settings.TabWidth

        ' The appearance combo is filled separately because its items are wrapped appearance
        ' objects, not enum values.
        PopulateAppearanceCombo()
        Me.Enabled = True
    End Sub

    Private Sub PopulateAppearanceCombo()
        If Me.TabSettings IsNot Nothing Then
            Me.cboAppearances.Items.Clear()
            ' The item order fixes what index 0 means, so the active tab appearance is the one
            ' shown first.
            Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabSettings.ActiveTabAppearance, My.Resources.ActiveTabAppearance))
            Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabSettings.SelectedTabAppearance, My.Resources.SelectedTabAppearance))
            Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabSettings.HotTrackTabAppearance, My.Resources.HotTrackTabAppearance))
            Me.cboAppearances.Items.Add(New AppearanceWrapper(Me.TabSettings.TabAppearance, My.Resources.DefaultTabAppearance))
            ' Setting the index raises cboAppearances_SelectedIndexChanged, which points the
            ' property grid at the active tab appearance.
            Me.cboAppearances.SelectedIndex = 0
        End If
    End Sub

    Private Sub cboAppearances_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAppearances.SelectedIndexChanged
        Dim wrapper As AppearanceWrapper = CType(Me.cboAppearances.SelectedItem, AppearanceWrapper)

        ' SelectedItem is Nothing after the combo is cleared, so the grid is emptied as well.
        If wrapper Is Nothing Then
            Me.propGridAppearances.SelectedObject = Nothing
        Else
            ' The grid edits the appearance object in place rather than a copy held by this
            ' control.
            Me.propGridAppearances.SelectedObject = wrapper.Appearance
        End If
    End Sub


    ''' <summary>
    ''' One handler serves all five enum combos and picks the matching settings property by
    ''' comparing object references.
    ''' </summary>
    Private Sub ComboSelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDisplayFormIcon.SelectedIndexChanged, cboTabCloseAction.SelectedIndexChanged, cboCloseButtonVisibility.SelectedIndexChanged, cboCloseButtonAlignment.SelectedIndexChanged, cboAllowDrag.SelectedIndexChanged
        If _isInitializing = True Then
            Return
        End If
        Dim combo As ComboBox = CType(sender, ComboBox)

        If combo Is Nothing Then
            Return
        End If

        Dim settings As MdiTabSettings = Me.TabSettings

        If settings Is Nothing Then
            Return
        End If

        If combo Is Me.cboAllowDrag Then
            ' SelectedItem holds a boxed enum value added by InitializeCombo; CInt reads its
            ' underlying number and CType turns that number back into the property's enum type.
            settings.AllowDrag = CType(CInt(combo.SelectedItem), MdiTabDragStyle)
        ElseIf combo Is Me.cboDisplayFormIcon Then
            settings.DisplayFormIcon = CType(CInt(combo.SelectedItem), DefaultableBoolean)
        ElseIf combo Is Me.cboTabCloseAction Then
            settings.TabCloseAction = CType(CInt(combo.SelectedItem), MdiTabCloseAction)
        ElseIf combo Is Me.cboCloseButtonAlignment Then
            settings.CloseButtonAlignment = CType(CInt(combo.SelectedItem), TabCloseButtonAlignment)
        ElseIf combo Is Me.cboCloseButtonVisibility Then
            settings.CloseButtonVisibility = CType(CInt(combo.SelectedItem), TabCloseButtonVisibility)
        End If

    End Sub

    Private Sub upTabWidth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles upTabWidth.ValueChanged
        If _isInitializing = True Then
            Return
        End If

        If Me.TabSettings IsNot Nothing Then
            ' Convert.ToInt32 rounds a fractional Decimal to the nearest even integer, so 2.5
            ' becomes 2 and 3.5 becomes 4.
            Me.TabSettings.TabWidth = Convert.ToInt32(upTabWidth.Value)
        End If

    End Sub

    ''' <summary>
    ''' The same dispatch-by-reference pattern covers both three-state check boxes.
    ''' </summary>
    Private Sub CheckBoxCheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowClose.CheckStateChanged, chkHotTrack.CheckStateChanged
        If _isInitializing = True Then
            Return
        End If

        Dim check As CheckBox = CType(sender, CheckBox)

        If check Is Nothing Then
            Return
        End If

        Dim settings As MdiTabSettings = Me.TabSettings
        ' An Indeterminate box maps to DefaultableBoolean.Default, which hands the choice back to
        ' the default.
        Dim value As DefaultableBoolean = Utilities.GetDefaultableBoolean(check.CheckState)

        If settings Is Nothing Then
            Return
        End If

        If check Is Me.chkAllowClose Then
            settings.AllowClose = value
        ElseIf check Is Me.chkHotTrack Then
            settings.HotTrack = value
        End If

    End Sub


#End Region ' Private Members

End Class

Public Class Utilities
    ''' <summary>
    ''' The private constructor leaves only the shared helpers usable.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' enumValue must not be Nothing, because its runtime type decides which values are listed.
    ''' </summary>
    Public Shared Sub InitializeCombo(ByVal enumValue As [Enum], ByVal combo As ComboBox)
        If combo IsNot Nothing Then
            combo.Items.Clear()

            Dim enumType As Type = enumValue.GetType()
            Dim item As Object

            ' Enum.GetValues lists the members in order of their underlying values, and each one
            ' is added as a boxed enum.
            For Each item In [Enum].GetValues(enumType)
                combo.Items.Add(item)
            Next


            ' The selection matches by Equals against the boxed items; a value with no matching
            ' member leaves nothing selected.
            combo.SelectedItem = enumValue
        End If
    End Sub

    ''' <summary>
    ''' A value outside the three cases falls through and returns CheckState's zero value,
    ''' Unchecked.
    ''' </summary>
    Public Shared Function GetCheckState(ByVal value As DefaultableBoolean) As CheckState
        Select Case value

            Case DefaultableBoolean.True
                Return CheckState.Checked
            Case DefaultableBoolean.False
                Return CheckState.Unchecked
            Case DefaultableBoolean.Default
                Return CheckState.Indeterminate
        End Select
    End Function

    ''' <summary>
    ''' This is the inverse of GetCheckState, so a round trip through both keeps each of the three
    ''' states.
    ''' </summary>
    Public Shared Function GetDefaultableBoolean(ByVal check As CheckState) As DefaultableBoolean
        Select Case check
            Case CheckState.Indeterminate
                Return DefaultableBoolean.Default

            Case CheckState.Checked
                Return DefaultableBoolean.True

            Case CheckState.Unchecked

                Return DefaultableBoolean.False
        End Select
    End Function

    Public Shared Sub ClearCombo(ByVal combo As ComboBox)
        If combo IsNot Nothing Then
            combo.Items.Clear()
            ' Resetting the index and the text together leaves an editable combo with nothing
            ' shown.
            combo.SelectedIndex = -1
            combo.Text = String.Empty
        End If
    End Sub

End Class

''' <summary>
''' Pairs an appearance object with a label; the ComboBox shows the label because it displays each
''' item's ToString.
''' </summary>
Friend Class AppearanceWrapper
    Private _description As String
    Private _appearance As AppearanceBase

    Friend Sub New(ByVal appearance As AppearanceBase, ByVal description As String)
        _appearance = appearance
        _description = description
    End Sub

    Friend ReadOnly Property Appearance() As AppearanceBase
        Get
            Return _appearance
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _description
    End Function
End Class
