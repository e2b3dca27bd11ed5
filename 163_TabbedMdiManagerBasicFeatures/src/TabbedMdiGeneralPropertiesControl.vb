' Binds a user control's editors to the general settings of one tabbed MDI manager, in both
' directions. Assigning Manager fills the combos, check boxes and up-downs from the manager and
' subscribes to its PropertyChanged event. After that, each manager change reloads every editor,
' and each user edit writes straight to the manager. The shared isInitializing flag stops editor
' change events raised while controls are being filled from writing values back. Without it, each
' reload would feed every editor's value back into the manager.
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win
Imports Infragistics.Shared
Partial Public Class TabbedMdiGeneralPropertiesControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only the Manager property assigns this, so the event subscription always matches the current
    ''' value.
    ''' </summary>
    Private _manager As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager = Nothing
    ''' <summary>
    ''' While True, every editor handler and OnManagerPropertyChanged return at once. Set during
    ''' construction and during each Initialize call.
    ''' </summary>
    Private isInitializing As Boolean = False

    Public Sub New()
        ' The designer code sets control values, which raise the Handles events before any manager
        ' exists; the flag keeps those handlers from running then.
        isInitializing = True
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.isInitializing = False
    End Sub

    Public Property Manager() As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
        Get
            Return Me._manager
        End Get
        Set(value As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager)
            ' Reassigning the same manager does nothing, so it is never subscribed twice.
            If Not _manager Is value Then
                ' Must run before the field is replaced, because UnhookManager reads the old
                ' manager through the property.
                Me.UnhookManager()

                Me._manager = value

                ' Fills the editors before subscribing, so events raised by that fill cannot reach
                ' this control. A Nothing value disables the control.
                Me.Initialize()

                Me.HookManager()
            End If
        End Set
    End Property

    Private Sub UnhookManager()
        If Not Me._manager Is Nothing Then
            RemoveHandler Me.Manager.PropertyChanged, AddressOf Me.OnManagerPropertyChanged
        End If
    End Sub

    Private Sub HookManager()
        If Not Me._manager Is Nothing Then
            AddHandler Me.Manager.PropertyChanged, AddressOf Me.OnManagerPropertyChanged
        End If
    End Sub

    Private Sub OnManagerPropertyChanged(sender As Object, e As Infragistics.Win.PropertyChangedEventArgs)
        If Me.isInitializing Then Return

        ' Takes the original trigger of the change chain, so only a direct change to a manager
        ' property refreshes the editors. A change that comes from one of its sub-objects does
        ' not.
        Dim trigger As PropChangeInfo = e.ChangeInfo.FindTrigger(Nothing)
        ' An edit made here sets a manager property, which raises this event and reloads all
        ' editors. The guard flag stops that reload from causing further writes.
        If trigger.Source Is Me.Manager AndAlso TypeOf trigger.PropId Is TabbedMdiPropertyIds Then
            Me.Initialize()
        End If
    End Sub

    Private Sub Initialize()
        Me.isInitializing = True
        ' Finally clears the flag even if filling throws, so the editors keep responding to the
        ' user.
        Try
            Me.InitializeSettings()
        Finally
            Me.isInitializing = False
        End Try
    End Sub

    Private Sub InitializeSettings()
        ' With no manager, editors show a neutral state. Combos are cleared, check boxes become
        ' Indeterminate, MaxTabGroups shows 1 and SplitterWidth shows 0, and the whole control is
        ' disabled so no handler can run against a missing manager.
        If Me.Manager Is Nothing Then
            Utilities.ClearCombo(Me.cboBorderStyle)
            Utilities.ClearCombo(Me.cboOrientation)
            Utilities.ClearCombo(Me.cboAlphaBlend)
            Utilities.ClearCombo(Me.cboSplitterBorderStyle)
            Utilities.ClearCombo(Me.cboViewStyle)
            Utilities.ClearCombo(Me.cboMaximizedDisplayStyle)

            Me.chkAllowHorizontalGroups.CheckState = CheckState.Indeterminate
            Me.chkAllowVerticalGroups.CheckState = CheckState.Indeterminate
            Me.chkShowTooltips.CheckState = CheckState.Indeterminate
            Me.chkSupportThemes.CheckState = CheckState.Indeterminate
            Me.chkUseMnemonics.CheckState = CheckState.Indeterminate
            Me.chkAllowMaximize.CheckState = CheckState.Indeterminate
            Me.chkMaximizeActiveGroup.CheckState = CheckState.Indeterminate
            Me.chkAllowNestedTabGroups.CheckState = CheckState.Indeterminate

            Me.udMaxTabGroups.Value = 1
            Me.udSplitterWidth.Value = 0

            Me.Enabled = False
            Return
        End If

        ' Each enum value is boxed as [Enum] so one shared helper can fill any combo from the
        ' current value's type.
        Utilities.InitializeCombo(DirectCast(Me.Manager.BorderStyle, [Enum]), Me.cboBorderStyle)
        Utilities.InitializeCombo(DirectCast(Me.Manager.Orientation, [Enum]), Me.cboOrientation)
        Utilities.InitializeCombo(DirectCast(Me.Manager.AlphaBlendMode, [Enum]), Me.cboAlphaBlend)
        Utilities.InitializeCombo(DirectCast(Me.Manager.SplitterBorderStyle, [Enum]), Me.cboSplitterBorderStyle)
        Utilities.InitializeCombo(DirectCast(Me.Manager.ViewStyle, [Enum]), Me.cboViewStyle)
        Utilities.InitializeCombo(DirectCast(Me.Manager.MaximizedTabGroupDisplayStyle, [Enum]), Me.cboMaximizedDisplayStyle)

        Me.chkAllowHorizontalGroups.Checked = Me.Manager.AllowHorizontalTabGroups
        Me.chkAllowVerticalGroups.Checked = Me.Manager.AllowVerticalTabGroups
        Me.chkShowTooltips.Checked = Me.Manager.ShowToolTips
        ' UseOsThemes has three states, but the box shows two. Any value other than False,
        ' including Default, shows as checked.
        Me.chkSupportThemes.Checked = CBool(IIf(Me.Manager.UseOsThemes = DefaultableBoolean.[False], False, True))
        Me.chkUseMnemonics.Checked = Me.Manager.UseMnemonics
        Me.chkAllowMaximize.Checked = Me.Manager.AllowMaximize
        Me.chkMaximizeActiveGroup.Checked = Me.Manager.IsActiveTabGroupMaximized

        Me.udMaxTabGroups.Value = Me.Manager.MaxTabGroups
        Me.udSplitterWidth.Value = Me.Manager.SplitterWidth

        ' This property uses the full three-state box, so a defaultable value can show as
        ' Indeterminate rather than being forced to a plain boolean.
        Me.chkAllowNestedTabGroups.CheckState = Utilities.GetCheckState(Me.Manager.AllowNestedTabGroups)

        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' One handler serves seven two-state boxes. It picks the manager property by comparing the
    ''' sender's reference with each field.
    ''' </summary>
    Private Sub CheckPropertyValueChanged(sender As Object, e As EventArgs) Handles chkAllowHorizontalGroups.CheckedChanged, _
                                                                                    chkAllowVerticalGroups.CheckedChanged, chkShowTooltips.CheckedChanged, _
                                                                                    chkSupportThemes.CheckedChanged, chkUseMnemonics.CheckedChanged, _
                                                                                    chkAllowMaximize.CheckedChanged, chkMaximizeActiveGroup.CheckedChanged
        If Me.isInitializing Then
            Return
        End If

        Dim checkBox As CheckBox = DirectCast(sender, CheckBox)
        If checkBox IsNot Nothing Then
            Dim isChecked As Boolean = checkBox.Checked
            Dim manager As UltraTabbedMdiManager = Me.Manager

            If checkBox Is Me.chkAllowHorizontalGroups Then
                manager.AllowHorizontalTabGroups = isChecked

            ElseIf checkBox Is Me.chkAllowVerticalGroups Then
                manager.AllowVerticalTabGroups = isChecked

            ElseIf checkBox Is Me.chkShowTooltips Then
                manager.ShowToolTips = isChecked

            ElseIf checkBox Is Me.chkSupportThemes Then
                ' Clearing the box writes False and checking it writes True. A Default value is
                ' replaced by an explicit one once the user toggles this box.
                manager.UseOsThemes = CType(IIf(isChecked, DefaultableBoolean.[True], DefaultableBoolean.[False]), DefaultableBoolean)

            ElseIf checkBox Is Me.chkUseMnemonics Then
                manager.UseMnemonics = isChecked

            ElseIf checkBox Is Me.chkAllowMaximize Then
                manager.AllowMaximize = isChecked

            ElseIf checkBox Is Me.chkMaximizeActiveGroup Then
                manager.IsActiveTabGroupMaximized = isChecked

            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves six combos. Each selected item must be a value of the matching enum, or
    ''' the CType conversion throws.
    ''' </summary>
    Private Sub ComboSelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAlphaBlend.SelectedIndexChanged, _
                                                                                    cboBorderStyle.SelectedIndexChanged, cboOrientation.SelectedIndexChanged, _
                                                                                    cboSplitterBorderStyle.SelectedIndexChanged, cboViewStyle.SelectedIndexChanged, _
                                                                                    cboMaximizedDisplayStyle.SelectedIndexChanged
        If Me.isInitializing Then
            Return
        End If

        Dim combo As ComboBox = DirectCast(sender, ComboBox)
        If combo IsNot Nothing Then
            Dim selectedItem As Object = combo.SelectedItem
            Dim manager As UltraTabbedMdiManager = Me.Manager

            If combo Is Me.cboAlphaBlend Then
                ' Setting the property raises PropertyChanged, which reloads all editors with the
                ' guard flag set.
                manager.AlphaBlendMode = CType(selectedItem, AlphaBlendMode)

            ElseIf combo Is Me.cboBorderStyle Then
                manager.BorderStyle = CType(selectedItem, MdiClientBorderStyle)

            ElseIf combo Is Me.cboOrientation Then
                manager.Orientation = CType(selectedItem, System.Windows.Forms.Orientation)

            ElseIf combo Is Me.cboSplitterBorderStyle Then
                manager.SplitterBorderStyle = CType(selectedItem, UIElementBorderStyle)

            ElseIf combo Is Me.cboViewStyle Then
                manager.ViewStyle = CType(selectedItem, Infragistics.Win.UltraWinTabbedMdi.ViewStyle)

            ElseIf combo Is Me.cboMaximizedDisplayStyle Then
                manager.MaximizedTabGroupDisplayStyle = CType(selectedItem, MaximizedMdiTabGroupDisplayStyle)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Both up-downs share this handler.
    ''' </summary>
    Private Sub UpDownValueChanged(sender As Object, e As EventArgs) Handles udMaxTabGroups.ValueChanged, udSplitterWidth.ValueChanged
        If Me.isInitializing Then
            Return
        End If

        Dim numericUpDown As NumericUpDown = DirectCast(sender, NumericUpDown)
        If numericUpDown IsNot Nothing Then
            ' Decimal values are converted to Integer. For example, an up-down showing 3 sets
            ' MaxTabGroups to 3.
            Dim value As Integer = Convert.ToInt32(numericUpDown.Value)
            Dim manager As UltraTabbedMdiManager = Me.Manager

            If numericUpDown Is Me.udMaxTabGroups Then
                manager.MaxTabGroups = value

            ElseIf numericUpDown Is Me.udSplitterWidth Then
                manager.SplitterWidth = value

            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles CheckStateChanged, not CheckedChanged, because Checked is True for both Checked and
    ''' Indeterminate. CheckedChanged would not fire when the box moves between those two states.
    ''' </summary>
    Private Sub chkAllowNestedTabGroups_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkAllowNestedTabGroups.CheckStateChanged
        If Me.isInitializing Then
            Return
        End If

        Dim checkBox As CheckBox = DirectCast(sender, CheckBox)
        If checkBox IsNot Nothing Then
            ' Converts the three-state box to the manager's defaultable value through the shared
            ' helper. Indeterminate corresponds to the Default setting.
            Me.Manager.AllowNestedTabGroups = Utilities.GetDefaultableBoolean(checkBox.CheckState)
        End If
    End Sub
End Class
