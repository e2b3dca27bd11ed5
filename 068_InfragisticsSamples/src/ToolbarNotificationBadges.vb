' Demonstrates notification badge options on a toolbars manager hosted in a child control, with
' each editor on the form driving one badge setting. The constructor wires the change events, and
' Load runs InitializeForm, which creates the hosted control, applies the starting check states,
' fills the combos from enums and selects defaults. Change handlers write either to the
' manager-wide NotificationBadgeSettings or, via the sender's Tag string, to one area's settings
' or one appearance color. Every handler reads _toolbarControl, which exists only after
' InitializeForm, so editor changes must not arrive before Load.
Imports Infragistics.Win.Notifications
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Public Class ToolbarNotificationBadges

#Region "Constructor"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the editors they reference
        ' are created there.
        SubscribeToEvents()
    End Sub
#End Region

#Region "Register Event Handlers"
    Private Sub SubscribeToEvents()
        AddHandler Me.Load, AddressOf ToolbarNotificationBadges_Load
        ' The four area check boxes share one handler; each Tag must be one of the area names
        ' matched in ChangeAreaNotificationVisibility, or toggling it has no effect.
        AddHandler ultraCheckEditor1.CheckedChanged, AddressOf NotificationAreaCheckChanged
        AddHandler ultraCheckEditor2.CheckedChanged, AddressOf NotificationAreaCheckChanged
        AddHandler ultraCheckEditor3.CheckedChanged, AddressOf NotificationAreaCheckChanged
        AddHandler ultraCheckEditor4.CheckedChanged, AddressOf NotificationAreaCheckChanged
        AddHandler ultraCheckEditor5.CheckedChanged, AddressOf DisplayShadowCheckChanged
        AddHandler ultraComboEditor1.ValueChanged, AddressOf NotificationPositionValueChanged
        AddHandler ultraComboEditor2.ValueChanged, AddressOf NotificationAreaValueChanged
        AddHandler ultraComboEditor3.ValueChanged, AddressOf BorderStyleValueChanged
        ' The three pickers share one handler and are told apart by Tag ("BackColor", "ForeColor"
        ' or "BorderColor").
        AddHandler ultraColorPicker1.ColorChanged, AddressOf AppearanceColorChanged
        AddHandler ultraColorPicker2.ColorChanged, AddressOf AppearanceColorChanged
        AddHandler ultraColorPicker3.ColorChanged, AddressOf AppearanceColorChanged
        AddHandler ultraFontNameEditor1.ValueChanged, AddressOf AppearanceFontChanged
    End Sub
#End Region

#Region "Event Handlers"
#Region "Form Load"
    Private Sub ToolbarNotificationBadges_Load(ByVal sender As Object, ByVal e As EventArgs)
        InitializeForm()
    End Sub
#End Region

#Region "Notification Area Checked Changed"
    Private Sub NotificationAreaCheckChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim checkbox As UltraCheckEditor = TryCast(sender, UltraCheckEditor)
        ChangeAreaNotificationVisibility(checkbox.Checked, DirectCast(checkbox.Tag, String))
    End Sub
#End Region

#Region "Display Shadow Checked Changed"
    Private Sub DisplayShadowCheckChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Only explicit True or False is written, never Default, so after the first toggle the
        ' shadow no longer follows the inherited default.
        Dim displayValue As DefaultableBoolean = If((DirectCast(sender, UltraCheckEditor)).Checked, DefaultableBoolean.[True], DefaultableBoolean.[False])
        _toolbarControl.ToolbarsManager.NotificationBadgeSettings.DisplayShadow = displayValue
    End Sub
#End Region

#Region "Notification Area Value Changed"
    Private Sub NotificationAreaValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim comboEditor As UltraComboEditor = DirectCast(sender, UltraComboEditor)
        ' An index of -1 means no item is selected, so the current setting is kept rather than
        ' casting an empty value.
        If comboEditor.SelectedIndex <> -1 Then
            ' Value holds the boxed enum member added in PopulateDropDowns, which is why the
            ' DirectCast to DisplayArea succeeds.
            _toolbarControl.ToolbarsManager.NotificationBadgeSettings.PreferredDisplayArea = DirectCast(comboEditor.Value, DisplayArea)
        End If
    End Sub
#End Region

#Region "Notification Position Value Changed"
    Private Sub NotificationPositionValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim comboEditor As UltraComboEditor = DirectCast(sender, UltraComboEditor)
        If comboEditor.SelectedIndex <> -1 Then
            _toolbarControl.ToolbarsManager.NotificationBadgeSettings.PreferredDisplayPosition = DirectCast(comboEditor.Value, DisplayPosition)
        End If
    End Sub
#End Region

#Region "Border style value changed"
    Private Sub BorderStyleValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim comboEditor As UltraComboEditor = DirectCast(sender, UltraComboEditor)
        If comboEditor.SelectedIndex <> -1 Then
            _toolbarControl.ToolbarsManager.NotificationBadgeSettings.BorderStyle = DirectCast(comboEditor.Value, UIElementBorderStyle)
        End If
    End Sub
#End Region

#Region "Appearance element changed"
    Private Sub AppearanceColorChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim colorPicker As UltraColorPicker = DirectCast(sender, UltraColorPicker)
        ChangeAppearanceColor(colorPicker.Color, DirectCast(colorPicker.Tag, String))
    End Sub
#End Region

#Region "Appearance element changed"
    Private Sub AppearanceFontChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim fontPicker As UltraFontNameEditor = DirectCast(sender, UltraFontNameEditor)
        If fontPicker.SelectedIndex <> -1 Then
            ' The font name is applied to the manager-wide badge appearance, so it affects every
            ' area that shows badges.
            _toolbarControl.ToolbarsManager.NotificationBadgeSettings.Appearance.FontData.Name = DirectCast(fontPicker.Value, String)
        End If
    End Sub
#End Region
#End Region

#Region "Form Initialization"
    Public Sub InitializeForm()
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        'load images on the splitters
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Adjust the view of the Sample Information controls   
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

        'initialize the toolbar control and add it to the center panel
        _toolbarControl = New ToolbarManagerControl() With {.Dock = System.Windows.Forms.DockStyle.Fill}

        ' The control is created and assigned before any Checked or SelectedIndex is set below,
        ' because those assignments raise handlers that dereference it.
        Me.PanelCenter.ClientArea.Controls.Add(_toolbarControl)

        'Set the initial state of the check boxes.

        'Ribbon tabs
        Me.ultraCheckEditor1.Checked = True
        ' The second check box's Checked is not assigned here, so no event fires for it; its
        ' current state is applied directly instead.
        ChangeAreaNotificationVisibility(Me.ultraCheckEditor2.Checked, DirectCast(Me.ultraCheckEditor2.Tag, String))

        'Toolbar
        Me.ultraCheckEditor3.Checked = True
        ' As with the ribbon pair, the unassigned check box's state is pushed explicitly.
        ChangeAreaNotificationVisibility(ultraCheckEditor4.Checked, DirectCast(ultraCheckEditor4.Tag, String))

        ' The combos must be filled before the SelectedIndex assignments below, since index 0 is
        ' only valid on a non-empty list.
        PopulateDropDowns()

        'Set defaults
        ultraComboEditor1.SelectedIndex = 0
        ' Each SelectedIndex change raises ValueChanged, which applies the first enum member of
        ' that combo to the settings.
        ultraComboEditor2.SelectedIndex = 0
        ultraComboEditor3.SelectedIndex = 0

        ' The handler applies this value only if "Calibri" matches a list item; otherwise
        ' SelectedIndex stays -1 and the font is left unchanged.
        DirectCast(ultraFontNameEditor1, UltraComboEditor).Value = "Calibri"

        NotificationUIElement.AddNotificationUIElementIfPossible(DirectCast(ultraFontNameEditor1, UltraComboEditor).UIElement, Nothing)
    End Sub
#End Region

#Region "Populate DropDowns"
    Private Sub PopulateDropDowns()

        ' Each member is added with its enum value as data and its name as display text, in the
        ' order Enum.GetValues returns, which is ascending by underlying value.
        For Each value In [Enum].GetValues(GetType(DisplayArea))
            'display area
            ultraComboEditor2.Items.Add(value, value.ToString())
        Next

        For Each value In [Enum].GetValues(GetType(DisplayPosition))
            'display position
            ultraComboEditor1.Items.Add(value, value.ToString())
        Next

        For Each value In [Enum].GetValues(GetType(UIElementBorderStyle))
            'border style
            ultraComboEditor3.Items.Add(value, value.ToString())
        Next

    End Sub
#End Region

#Region "Show/Hide Notification Badges"
    Private Sub ChangeAreaNotificationVisibility(ByVal show As Boolean, ByVal area As String)
        Dim visibility As NotificationBadgeVisibility = If(show, NotificationBadgeVisibility.Show, NotificationBadgeVisibility.DoNotShow)

        ' Tag strings are compared exactly; any other string leaves all badges unchanged.
        Select Case area
            Case "RibbonTabs"
                ' Visibility is set on each tab that exists now, so tabs added later do not get
                ' this value.
                For Each tab As RibbonTab In _toolbarControl.ToolbarsManager.Ribbon.Tabs
                    tab.NotificationBadgeSettings.Visibility = visibility
                Next
            Case "Toolbar"
                ' Only the first toolbar in the collection is affected.
                _toolbarControl.ToolbarsManager.Toolbars(0).NotificationBadgeSettings.Visibility = visibility
            Case "ApplicationMenu"
                _toolbarControl.ToolbarsManager.Ribbon.ApplicationMenu2010.NotificationBadgeSettings.Visibility = visibility
            Case "QAT"
                _toolbarControl.ToolbarsManager.Ribbon.QuickAccessToolbar.NotificationBadgeSettings.Visibility = visibility
        End Select
    End Sub
#End Region

    Private Sub ChangeAppearanceColor(ByVal color As System.Drawing.Color, ByVal [property] As String)
        ' The appearance belongs to the manager-wide badge settings, so a color change applies to
        ' badges in every area.
        Dim appearance As AppearanceBase = _toolbarControl.ToolbarsManager.NotificationBadgeSettings.Appearance

        Select Case [property]
            Case "BackColor"
                appearance.BackColor = color
            Case "ForeColor"
                appearance.ForeColor = color
            Case "BorderColor"
                appearance.BorderColor = color
        End Select
    End Sub

#Region "PrivateMembers"
    ''' <summary>
    ''' Created in InitializeForm and read by every handler and helper in this form.
    ''' </summary>
    Private _toolbarControl As ToolbarManagerControl
#End Region
End Class
