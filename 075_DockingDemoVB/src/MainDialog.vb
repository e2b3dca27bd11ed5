' Hosts an Infragistics UltraDockManager on a form so that its docking behaviour can be changed
' and watched at run time. Pane and mouse events from the dock manager are written as text lines
' into two list boxes, gated by two checkable menu items. Menu items and eight combo boxes write
' straight to dock manager properties, and InitializeCombos and InitializeMenuItems read those
' properties back so the controls match the manager after a reset, a layout load or a property
' change. Layouts are saved to and loaded from XML files, and a binary snapshot taken in the Load
' handler lets Reset restore the starting layout.
Imports Infragistics.Win.UltraWinDock
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Imports System.Reflection

''' <summary>
''' A sample demonstrates using of the UltraDockManager.
''' </summary>
Public Partial Class MainDialog
    Inherits Form

    ''' <summary>
    ''' Binary snapshot of the dock manager taken in MainDialog_Load; it stays Nothing until Load
    ''' has run, which is why menuItemReset_Click checks it before use.
    ''' </summary>
    Private memoryStream As System.IO.MemoryStream

    ''' <summary>
    ''' Windows Forms and the ActiveX web browser on this form both need the UI thread to be a
    ''' single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New MainDialog)
    End Sub

    Public Sub New()
        MyBase.New()

        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each pane event handler below only logs; none of the Before handlers sets Cancel, so logging
    ''' never blocks a dock change.
    ''' </summary>
    Private Sub ultraDockManager1_AfterDockChange(ByVal sender As Object, ByVal e As PaneEventArgs) Handles ultraDockManager1.AfterDockChange
        LogPaneEvent("[AfterDockChange]", e.Pane)
    End Sub

    Private Sub ultraDockManager1_AfterPaneButtonClick(ByVal sender As Object, ByVal e As PaneButtonEventArgs) Handles ultraDockManager1.AfterPaneButtonClick
        LogPaneEvent("[AfterPaneButtonClick]", e.Pane)
    End Sub

    Private Sub ultraDockManager1_AfterToggleDockState(ByVal sender As Object, ByVal e As PaneEventArgs) Handles ultraDockManager1.AfterToggleDockState
        LogPaneEvent("[AfterToggleDockState]", e.Pane)
    End Sub

    Private Sub ultraDockManager1_BeforeDockChangeStart(ByVal sender As Object, ByVal e As CancelablePaneEventArgs) Handles ultraDockManager1.BeforeDockChangeStart
        LogPaneEvent("[BeforeDockChangeStart]", e.Pane)
    End Sub

    Private Sub ultraDockManager1_BeforePaneButtonClick(ByVal sender As Object, ByVal e As CancelablePaneButtonEventArgs) Handles ultraDockManager1.BeforePaneButtonClick
        LogPaneEvent("[BeforePaneButtonClick]", e.Pane)
    End Sub

    Private Sub ultraDockManager1_BeforeToggleDockState(ByVal sender As Object, ByVal e As CancelablePaneEventArgs) Handles ultraDockManager1.BeforeToggleDockState
        LogPaneEvent("[BeforeToggleDockState]", e.Pane)
    End Sub

    Private Sub ultraDockManager1_InitializePane(ByVal sender As Object, ByVal e As InitializePaneEventArgs) Handles ultraDockManager1.InitializePane
        LogPaneEvent("[Initialize]", e.Pane)
    End Sub

    Private Sub ultraDockManager1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles ultraDockManager1.MouseEnterElement
        Me.LogMouseEvent(True, e.Element)
    End Sub

    Private Sub ultraDockManager1_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles ultraDockManager1.MouseLeaveElement
        Me.LogMouseEvent(False, e.Element)
    End Sub

    ''' <summary>
    ''' Builds one line such as "[Enter] SomeElementType,Pane = &lt;pane text&gt;", where "Pane"
    ''' comes from the resource string; with no element only "[Enter]" or "[Leave]" is logged.
    ''' </summary>
    Private Sub LogMouseEvent(ByVal enter As Boolean, ByVal element As Infragistics.Win.UIElement)
        If menuItemLogMouseEvents.Checked Then
            Dim sb As StringBuilder = New StringBuilder

            If enter Then
                sb.Append("[Enter]")
            Else
                sb.Append("[Leave]")
            End If

            If Not (element Is Nothing) Then
                sb.Append(" ")
                sb.Append(element.[GetType]().Name)

                ' GetContext looks up the DockablePaneBase tied to the element, if any; elements
                ' outside a pane give Nothing, and the pane part is then left off.
                Dim pane As DockablePaneBase = element.GetContext(GetType(DockablePaneBase))
                If Not (pane Is Nothing) Then
                    sb.AppendFormat("," + My.Resources.Resources.Pane + " = {0}", pane.ToString())
                End If
            End If

            Me.LogEvent(listBoxMouseEvents, sb.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Items.Add returns the new item's index; selecting it keeps the newest entry visible as the
    ''' list grows.
    ''' </summary>
    Private Sub LogEvent(ByVal listbox As ListBox, ByVal entry As String)
        If Not (listbox Is Nothing) Then
            Dim index As Integer = listbox.Items.Add(entry)
            listbox.SelectedIndex = index
        End If
    End Sub

    ''' <summary>
    ''' The pane is passed as a format argument, so its ToString text fills {0}, giving for example
    ''' "[Activate] Pane = &lt;pane text&gt;".
    ''' </summary>
    Private Sub LogPaneEvent(ByVal eventName As String, ByVal pane As DockablePaneBase)
        If menuItemLogEvents.Checked Then
            Dim text As StringBuilder = New StringBuilder(eventName)

            If Not (pane Is Nothing) Then
                text.AppendFormat(" " + My.Resources.Resources.Pane + " = {0}", pane)
            End If

            LogEvent(listBoxEvents, text.ToString)
        End If
    End Sub

    Private Sub ultraDockManager1_PaneActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles ultraDockManager1.PaneActivate
        LogPaneEvent("[Activate]", e.Pane)
    End Sub

    Private Sub ultraDockManager1_PaneDeactivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles ultraDockManager1.PaneDeactivate
        LogPaneEvent("[Deactivate]", e.Pane)
    End Sub

    ''' <summary>
    ''' Any error from opening or writing is shown in a message box. Finally closes the stream whether or not
    ''' SaveAsXML ran.
    ''' </summary>
    Private Sub menuItemSaveLayout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemSaveLayout.Click
        ' Nothing is written if the user cancels the dialog.
        If saveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Dim fileName As String = saveFileDialog1.FileName
            Dim stream As FileStream = Nothing
            Try
                ' FileMode.Create overwrites an existing file of the same name, and FileShare.None
                ' keeps other handles off it while the layout is written.
                stream = New FileStream(fileName, FileMode.Create, FileAccess.ReadWrite, FileShare.None)
                Me.ultraDockManager1.SaveAsXML(stream)
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Not (stream Is Nothing) Then
                    stream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Errors from opening or parsing are shown in a message box, and the current layout is kept only as far as
    ''' LoadFromXML left it.
    ''' </summary>
    Private Sub menuItemLoadLayout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemLoadLayout.Click
        If openFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Dim fileName As String = openFileDialog1.FileName
            Dim stream As FileStream = Nothing
            Try
                ' FileMode.Open throws if the file is gone; that error lands in the Catch below
                ' like any parsing error.
                stream = New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.Read)
                Me.ultraDockManager1.LoadFromXML(stream)
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Not (stream Is Nothing) Then
                    stream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' ToggleMenuItem flips the check mark and returns the new state, which picks Standard or
    ''' Disabled blending.
    ''' </summary>
    Private Sub menuItemAlphablend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemAlphablend.Click
        If Me.ToggleMenuItem(CType(sender, MenuItem)) Then
            Me.ultraDockManager1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Standard
        Else
            Me.ultraDockManager1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        End If
    End Sub

    ''' <summary>
    ''' Unchecking writes False explicitly; InitializeMenuItems treats any value other than False,
    ''' including Default, as checked.
    ''' </summary>
    Private Sub menuItemSupportThemes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemSupportThemes.Click
        If Me.ToggleMenuItem(CType(sender, MenuItem)) Then
            Me.ultraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        Else
            Me.ultraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        End If

    End Sub

    ''' <summary>
    ''' Only the check mark changes here; LogPaneEvent reads it on every event.
    ''' </summary>
    Private Sub menuItemLogEvents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemLogEvents.Click
        Me.ToggleMenuItem(CType(sender, MenuItem))
    End Sub

    ''' <summary>
    ''' LogMouseEvent reads this check mark on every enter and leave.
    ''' </summary>
    Private Sub menuItemLogMouseEvents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemLogMouseEvents.Click
        Me.ToggleMenuItem(CType(sender, MenuItem))
    End Sub

    Private Sub menuItemReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemReset.Click
        If Not (memoryStream Is Nothing) Then
            ' SaveAsBinary left the position at the end of the stream, so it is rewound before
            ' every read; without this a second Reset would read nothing.
            memoryStream.Position = 0
            Me.ultraDockManager1.LoadFromBinary(memoryStream)
            ' The loaded snapshot can change the properties the combos and menu items show, so
            ' both are refreshed from the manager afterwards.
            Me.InitializeCombos()
            Me.InitializeMenuItems()
        End If
    End Sub

    ''' <summary>
    ''' Each of these five handlers stores the toggled check state directly into the matching Show
    ''' property, so menu and manager stay equal.
    ''' </summary>
    Private Sub menuItemDisabledButtons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemDisabledButtons.Click
        Me.ultraDockManager1.ShowDisabledButtons = Me.ToggleMenuItem(CType(sender, MenuItem))
    End Sub

    Private Sub menuItemShowClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemShowClose.Click
        Me.ultraDockManager1.ShowCloseButton = Me.ToggleMenuItem(CType(sender, MenuItem))
    End Sub

    Private Sub menuItemShowMaximize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemShowMaximize.Click
        Me.ultraDockManager1.ShowMaximizeButton = Me.ToggleMenuItem(CType(sender, MenuItem))
    End Sub

    Private Sub menuItemShowMinimize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemShowMinimize.Click
        Me.ultraDockManager1.ShowMinimizeButton = Me.ToggleMenuItem(CType(sender, MenuItem))
    End Sub

    Private Sub menuItemShowPin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemShowPin.Click
        Me.ultraDockManager1.ShowPinButton = Me.ToggleMenuItem(CType(sender, MenuItem))
    End Sub

    ''' <summary>
    ''' Show, hide, pin and unpin act on the panes through the manager alone; no menu state changes
    ''' with them.
    ''' </summary>
    Private Sub menuItemShowAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemShowAll.Click
        Me.ultraDockManager1.ShowAll(False)
    End Sub

    Private Sub menuItemHideAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemHideAll.Click
        Me.ultraDockManager1.HideAll()
    End Sub

    Private Sub menuItemPinAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemPinAll.Click
        Me.ultraDockManager1.PinAll()
    End Sub

    Private Sub menuItemUnpinAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemUnpinAll.Click
        Me.ultraDockManager1.UnpinAll()
    End Sub

    Private Sub menuItemClearListbox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuItemClearListbox.Click
        ' One context menu item is shared by both log list boxes; SourceControl tells which list
        ' box the menu was opened on, and only that one is cleared.
        Dim menuItem As MenuItem = TryCast(sender, MenuItem)
        If Not (menuItem Is Nothing) Then
            Dim contextMenu As ContextMenu = menuItem.GetContextMenu
            If Not (contextMenu Is Nothing) Then
                Dim listbox As ListBox = TryCast(contextMenu.SourceControl, ListBox)
                If Not (listbox Is Nothing) Then
                    listbox.Items.Clear()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the snapshot is taken before any combo or menu can change the manager, so
    ''' Reset returns to the designer layout.
    ''' </summary>
    Private Sub MainDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Load the default application style from the style library.
        Dim [lib] As New GetStyleLibrary
        ' GetIsl supplies the style library that StyleManager loads.
        Infragistics.Win.AppStyling.StyleManager.Load([lib].GetIsl)

        ' Store a binary copy of this dockmanager so we can restore it using the Reset menu
        memoryStream = New MemoryStream
        ' The stream is kept open in the field for later resets.
        Me.ultraDockManager1.SaveAsBinary(memoryStream)

        ' Combos are filled only after the snapshot, because setting a combo's SelectedIndex
        ' raises comboSelectedItemChanged, which writes back to the manager.
        Me.InitializeCombos()
        Me.InitializeMenuItems()

        ' The property grid edits the same dock manager object, so grid edits raise
        ' PropertyChanged and refresh the combos and menus.
        Me.propertyGrid1.SelectedObject = Me.ultraDockManager1
    End Sub

    Private Sub comboWebBrowserAddress_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles comboWebBrowserAddress.KeyDown
        ' Optional COM parameters of Navigate are filled with Missing.Value so the browser uses
        ' its own defaults for them.
        If e.KeyCode = Keys.Enter Then
            Dim obj As Object = Missing.Value
            Me.axWebBrowser1.Navigate(Me.comboWebBrowserAddress.Text, obj, obj, obj, obj)
        End If
    End Sub

    ''' <summary>
    ''' Each completed navigation's URL is added once, turning the address combo into a history list
    ''' without duplicates.
    ''' </summary>
    Private Sub axWebBrowser1_NavigateComplete2(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_NavigateComplete2Event) Handles axWebBrowser1.NavigateComplete2
        If Not Me.comboWebBrowserAddress.Items.Contains(e.uRL) Then
            Me.comboWebBrowserAddress.Items.Add(e.uRL)
        End If
    End Sub

    ''' <summary>
    ''' Returns the new check state; a Nothing menu returns False, which the Show handlers would
    ''' write as False.
    ''' </summary>
    Private Function ToggleMenuItem(ByVal menu As MenuItem) As Boolean
        If menu Is Nothing Then
            Return False
        Else
            menu.Checked = Not menu.Checked
            Return menu.Checked
        End If
    End Function

    ''' <summary>
    ''' Reads the manager's current values into the check marks; AlphaBlendMode counts as checked
    ''' for any mode but Disabled.
    ''' </summary>
    Private Sub InitializeMenuItems()
        Me.menuItemDisabledButtons.Checked = Me.ultraDockManager1.ShowDisabledButtons
        Me.menuItemShowClose.Checked = Me.ultraDockManager1.ShowCloseButton
        Me.menuItemShowMaximize.Checked = Me.ultraDockManager1.ShowMaximizeButton
        Me.menuItemShowMinimize.Checked = Me.ultraDockManager1.ShowMinimizeButton
        Me.menuItemShowPin.Checked = Me.ultraDockManager1.ShowPinButton
        Me.menuItemSupportThemes.Checked = Not (Me.ultraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False)
        If (Me.ultraDockManager1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled) Then
            Me.menuItemAlphablend.Checked = False
        Else
            Me.menuItemAlphablend.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Each combo is filled from the enum type of the value it shows, with that value selected.
    ''' </summary>
    Private Sub InitializeCombos()
        Me.InitializeCombo(Me.comboBoxWindowStyle, Me.ultraDockManager1.WindowStyle)
        Me.InitializeCombo(Me.comboBoxCaptionButtonStyle, Me.ultraDockManager1.CaptionButtonStyle)
        Me.InitializeCombo(Me.comboBoxCloseButtonBehavior, Me.ultraDockManager1.DefaultGroupSettings.CloseButtonBehavior)
        Me.InitializeCombo(Me.comboBoxDragWindowStyle, Me.ultraDockManager1.DragWindowStyle)
        Me.InitializeCombo(Me.comboBoxPaneBorderStyle, Me.ultraDockManager1.DefaultPaneSettings.BorderStylePane)
        Me.InitializeCombo(Me.comboBoxPinBtnBehavior, Me.ultraDockManager1.DefaultGroupSettings.PinButtonBehavior)
        Me.InitializeCombo(Me.comboBoxTabSizing, Me.ultraDockManager1.DefaultGroupSettings.TabSizing)
        Me.InitializeCombo(Me.comboBoxTabStyle, Me.ultraDockManager1.DefaultGroupSettings.TabStyle)
    End Sub

    ''' <summary>
    ''' defaultEnum must not be Nothing, since GetType is called on it; its type decides which names
    ''' are listed.
    ''' </summary>
    Private Sub InitializeCombo(ByVal cbo As ComboBox, ByVal defaultEnum As [Enum])
        If Not (cbo Is Nothing) Then
            Dim enumType As Type = defaultEnum.GetType()

            cbo.Items.Clear()

            Dim enumValueName As String
            ' Example: for an enum with names A, B, C and default B, items A, B, C are added and
            ' index 1 is selected; if two names share the default value, the later one ends up
            ' selected.
            For Each enumValueName In [Enum].GetNames(enumType)
                Dim enumValue As Object = [Enum].Parse(enumType, enumValueName)
                Dim index As Integer = cbo.Items.Add(enumValue)
                If (defaultEnum.Equals(enumValue)) Then
                    cbo.SelectedIndex = index
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all eight combos and tells them apart by reference, casting the selected
    ''' item back to the enum type of the matching property.
    ''' </summary>
    Private Sub comboSelectedItemChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboBoxWindowStyle.SelectedIndexChanged, comboBoxDragWindowStyle.SelectedIndexChanged, comboBoxCaptionButtonStyle.SelectedIndexChanged, comboBoxTabStyle.SelectedIndexChanged, comboBoxTabSizing.SelectedIndexChanged, comboBoxCloseButtonBehavior.SelectedIndexChanged, comboBoxPinBtnBehavior.SelectedIndexChanged, comboBoxPaneBorderStyle.SelectedIndexChanged

        ' Make sure it is a combo box.
        If TypeOf sender Is ComboBox Then
            Dim cbo As ComboBox = CType(sender, ComboBox)
            If Not (cbo Is Nothing) Then
                ' Get the type of the selected item. It should be an enum.
                ' Make sure the type is an enum.
                If (Not (cbo.SelectedIndex = -1) AndAlso cbo.SelectedItem.[GetType]().IsEnum) Then
                    If (cbo Is Me.comboBoxWindowStyle) Then
                        ' When a new selection occurs, find the appropriate enum and set that value.
                        Me.ultraDockManager1.WindowStyle = CType(cbo.SelectedItem, WindowStyle)
                    ElseIf (cbo Is Me.comboBoxCaptionButtonStyle) Then
                        Me.ultraDockManager1.CaptionButtonStyle = CType(cbo.SelectedItem, Infragistics.Win.UIElementButtonStyle)
                    ElseIf (cbo Is Me.comboBoxCloseButtonBehavior) Then
                        Me.ultraDockManager1.DefaultGroupSettings.CloseButtonBehavior = CType(cbo.SelectedItem, CloseButtonBehavior)
                    ElseIf (cbo Is Me.comboBoxDragWindowStyle) Then
                        Me.ultraDockManager1.DragWindowStyle = CType(cbo.SelectedItem, DragWindowStyle)
                    ElseIf (cbo Is Me.comboBoxPaneBorderStyle) Then
                        Me.ultraDockManager1.DefaultPaneSettings.BorderStylePane = CType(cbo.SelectedItem, Infragistics.Win.UIElementBorderStyle)
                    ElseIf (cbo Is Me.comboBoxPinBtnBehavior) Then
                        Me.ultraDockManager1.DefaultGroupSettings.PinButtonBehavior = CType(cbo.SelectedItem, PinButtonBehavior)
                    ElseIf (cbo Is Me.comboBoxTabSizing) Then
                        Me.ultraDockManager1.DefaultGroupSettings.TabSizing = CType(cbo.SelectedItem, Infragistics.Win.UltraWinTabs.TabSizing)
                    ElseIf (cbo Is Me.comboBoxTabStyle) Then
                        Me.ultraDockManager1.DefaultGroupSettings.TabStyle = CType(cbo.SelectedItem, Infragistics.Win.UltraWinTabs.TabStyle)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Fill dock area is found by its key string, so renaming that dock area in the designer
    ''' would end this check.
    ''' </summary>
    Private Sub ultraDockManager1_BeforeDockChange(ByVal sender As Object, ByVal e As BeforeDockChangeEventArgs) Handles ultraDockManager1.BeforeDockChange
        If Not (e.Parent Is Nothing) AndAlso (e.Parent.DockAreaPane.Key = "FillDockArea") Then
            ' we don't allow panes to be docked within
            ' a group pane of the Fill dock area.
            e.Cancel = True
        End If
    End Sub

#Region "PropertyChanged support for Property Grid"
    'Refresh Properties to see current values in PropertyGrid.
    'This is necessary because the DockingManager notifies its 
    'properties have changed only after the change, and doesn't 
    'provide old values. This forces us to delay refreshing values
    'until after PropertyChanged event as processed by the property 
    'grid.

    Private refreshPropertiesInvoke As IAsyncResult
    ''' <summary>
    ''' Only changes whose triggering source is the dock manager itself start a refresh; BeginInvoke
    ''' needs a live window handle, hence the disposal and handle checks.
    ''' </summary>
    Private Sub ultraDockManager1_PropertyChanged(ByVal sender As Object, ByVal e As Infragistics.Win.PropertyChangedEventArgs) Handles ultraDockManager1.PropertyChanged
        'We compare the object to see if it's the source.

        If ((refreshPropertiesInvoke Is Nothing) OrElse refreshPropertiesInvoke.IsCompleted) Then
            If (Not Me.Disposing AndAlso Not Me.IsDisposed AndAlso Me.IsHandleCreated _
                AndAlso System.Object.ReferenceEquals(Me.ultraDockManager1, e.ChangeInfo.FindTrigger(Nothing).Source)) Then
                ' BeginInvoke posts DelayedRefreshUI to the message queue, so it runs after this
                ' event has finished.
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.DelayedRefreshUI))
            End If
        End If
    End Sub

    Private Sub DelayedRefreshUI()
        ' The form may have started closing between posting and running, so disposal is checked
        ' again before touching the controls.
        If (Not Me.Disposing AndAlso Not Me.IsDisposed) Then
            Me.InitializeCombos()
            Me.InitializeMenuItems()
        End If
    End Sub

#End Region

End Class
