' Tests the docking demo dialog against its dock manager, event list box, menus and combos. xUnit
' builds the class anew for each test, so the constructor shows a fresh dialog and pumps messages,
' and Dispose closes and disposes it. Pane finds panes by caption, and LastEvent reads the newest
' log line, written as "[Event] Pane = caption". File dialogs and message boxes are modal, so
' AnswerFileDialog and AnswerMessageBox return Application.Idle handlers that are attached before
' the menu click; each one fills in or closes the box while the modal loop idles, then detaches
' itself. Raise calls a control's protected On method by reflection.
Imports System.IO
Imports System.Reflection
Imports Docking_Demo_VB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabs
Imports Xunit

Public Class MainDialogTests
    Implements IDisposable

    Private ReadOnly dialog As New MainDialog()

    Public Sub New()
        dialog.Show()
        ' DoEvents processes pending messages, so Load has run and the Initialize lines are logged
        ' before any test looks at them.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialog.Close()
        dialog.Dispose()
    End Sub

    Private ReadOnly Property Manager As UltraDockManager
        Get
            Return dialog.ultraDockManager1
        End Get
    End Property

    Private ReadOnly Property Events As ListBox
        Get
            Return dialog.listBoxEvents
        End Get
    End Property

    Private Function Pane(text As String) As DockableControlPane
        ' Single throws if no pane, or more than one, has this caption.
        Return Manager.ControlPanes.Cast(Of DockableControlPane)().Single(Function(p) p.Text = text)
    End Function

    Private ReadOnly Property LastEvent As String
        Get
            ' Throws when the log is empty, because the index is then -1.
            Return CStr(Events.Items(Events.Items.Count - 1))
        End Get
    End Property

    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' GetMethod matches the protected method by name and by the exact runtime type of e, for
        ' example OnKeyDown with KeyEventArgs; invoking it runs the control's handling as if the
        ' event had arrived.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ' Answers the next file dialog with the file name (Mono's dialog form is driven through its fields).
    Private Shared Function AnswerFileDialog(file As String) As EventHandler
        ' Declared before it is assigned, so the lambda can name itself in RemoveHandler.
        Dim answer As EventHandler = Nothing
        answer = Sub(sender, e)
                     Dim dialogForm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "DialogForm")
                     ' Idle fires many times, including before the dialog appears; returning early
                     ' keeps the handler attached until a visible dialog form exists.
                     If dialogForm Is Nothing OrElse Not dialogForm.Visible Then Return
                     ' Detached before acting, so it answers exactly one dialog; a second dialog
                     ' needs a new handler.
                     RemoveHandler Application.Idle, answer
                     Dim fileDialog = dialogForm.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogForm)
                     ' fileNameComboBox and openSaveButton are private fields of the file dialog
                     ' that owns the form; clicking the button accepts the typed name and ends the
                     ' modal loop.
                     DirectCast(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fileDialog), ComboBox).Text = file
                     DirectCast(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fileDialog), Button).PerformClick()
                 End Sub
        Return answer
    End Function

    <Fact>
    Public Sub Load_FillsTheCombosAndMenus_FromTheDockManager_AndLogsEachPanesInitialization()
        Dim styleCombo = dialog.comboBoxWindowStyle
        ' The combo holds one item per WindowStyle name, and Office2003 is preselected.
        Assert.Equal([Enum].GetNames(GetType(WindowStyle)).Length, styleCombo.Items.Count)
        Assert.Equal(WindowStyle.Office2003, styleCombo.SelectedItem)
        Assert.False(dialog.menuItemDisabledButtons.Checked)
        Assert.True(dialog.menuItemShowPin.Checked)
        ' Loading logs exactly 14 Initialize lines.
        Assert.Equal(14, Events.Items.Cast(Of String)().Count(Function(s) s.StartsWith("[Initialize]")))
        Assert.Contains("[Initialize] Pane = Server Explorer", Events.Items.Cast(Of String)())
        Assert.Same(Manager, dialog.propertyGrid1.SelectedObject)
    End Sub

    <Fact>
    Public Sub StyleCombos_SetTheDockManagerProperties()
        ' Setting SelectedItem runs the combo's change handling, which writes the value through to
        ' the manager.
        dialog.comboBoxTabStyle.SelectedItem = TabStyle.VisualStudio2005
        Assert.Equal(TabStyle.VisualStudio2005, Manager.DefaultGroupSettings.TabStyle)
        dialog.comboBoxPaneBorderStyle.SelectedItem = UIElementBorderStyle.Dotted
        Assert.Equal(UIElementBorderStyle.Dotted, Manager.DefaultPaneSettings.BorderStylePane)
        dialog.comboBoxWindowStyle.SelectedItem = WindowStyle.VisualStudio2005
        Assert.Equal(WindowStyle.VisualStudio2005, Manager.WindowStyle)
    End Sub

    <Fact>
    Public Sub ToolsMenu_TogglesTheButtonAndDrawingSettings()
        ' Each click flips its setting from its startup value: the close button is hidden,
        ' disabled buttons are shown, alpha blending is Disabled and OS themes are False.
        dialog.menuItemShowClose.PerformClick()
        dialog.menuItemDisabledButtons.PerformClick()
        dialog.menuItemAlphablend.PerformClick()
        dialog.menuItemSupportThemes.PerformClick()
        Assert.False(Manager.ShowCloseButton)
        Assert.True(Manager.ShowDisabledButtons)
        Assert.Equal(AlphaBlendMode.Disabled, Manager.AlphaBlendMode)
        Assert.Equal(DefaultableBoolean.False, Manager.UseOsThemes)
    End Sub

    <Fact>
    Public Sub WindowMenu_HidesShowsUnpinsAndPinsEveryPane()
        ' Hide and Show All change Closed, while Unpin and Pin All change Pinned; every control
        ' pane is checked after each click.
        dialog.menuItemHideAll.PerformClick()
        Assert.All(Manager.ControlPanes.Cast(Of DockableControlPane)(), Sub(p) Assert.True(p.Closed))
        dialog.menuItemShowAll.PerformClick()
        Assert.All(Manager.ControlPanes.Cast(Of DockableControlPane)(), Sub(p) Assert.False(p.Closed))
        dialog.menuItemUnpinAll.PerformClick()
        Assert.All(Manager.ControlPanes.Cast(Of DockableControlPane)(), Sub(p) Assert.False(p.Pinned))
        dialog.menuItemPinAll.PerformClick()
        Assert.All(Manager.ControlPanes.Cast(Of DockableControlPane)(), Sub(p) Assert.True(p.Pinned))
    End Sub

    <Fact>
    Public Sub Reset_RestoresTheLayoutAndSettingsOfStartup_AndTheCombos()
        ' Changes a setting, the pinning and a pane's closed state, so Reset must restore
        ' settings, layout and the combo's selection together; Pending Checkins starts unpinned.
        dialog.comboBoxWindowStyle.SelectedItem = WindowStyle.VisualStudio2005
        dialog.menuItemPinAll.PerformClick()
        Pane("Task List").Close()
        dialog.menuItemReset.PerformClick()
        Assert.Equal(WindowStyle.Office2003, Manager.WindowStyle)
        Assert.Equal(WindowStyle.Office2003, dialog.comboBoxWindowStyle.SelectedItem)
        Assert.False(Pane("Pending Checkins").Pinned)
        Assert.False(Pane("Task List").Closed)
    End Sub

    <Fact>
    Public Sub SaveAndLoadLayout_WriteTheLayoutAsXml_AndReadItBack()
        ' A GUID in the name gives each run its own temporary file.
        Dim file = Path.Combine(Path.GetTempPath(), "ha_075_layout_" & Guid.NewGuid().ToString("N") & ".xml")
        Dim answer = AnswerFileDialog(file)
        Try
            Pane("Class View").Close()
            ' Attached just before the click, because PerformClick blocks inside the modal dialog
            ' until the handler answers it.
            AddHandler Application.Idle, answer
            dialog.menuItemSaveLayout.PerformClick()
            ' A leading byte order mark is trimmed, so the check sees the first markup character.
            Assert.StartsWith("<", IO.File.ReadAllText(file).TrimStart(ChrW(&HFEFF)))
            Pane("Class View").Show()
            ' The first handler removed itself, so loading needs a new one; reassigning answer
            ' lets Finally remove the current handler.
            answer = AnswerFileDialog(file)
            AddHandler Application.Idle, answer
            dialog.menuItemLoadLayout.PerformClick()
            ' Class View was closed when the layout was saved and shown afterwards, so a Closed
            ' value of True proves the saved layout was read back.
            Assert.True(Pane("Class View").Closed)
        Finally
            RemoveHandler Application.Idle, answer
            IO.File.Delete(file)
        End Try
    End Sub

    ' Closes the next message box and keeps its text.
    Private Shared Function AnswerMessageBox(shown As List(Of String)) As EventHandler
        Dim answer As EventHandler = Nothing
        answer = Sub(sender, e)
                     ' Only a visible box counts; its text is read from the private msgbox_text
                     ' field before the box is closed.
                     Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                     If box Is Nothing Then Return
                     RemoveHandler Application.Idle, answer
                     shown.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                     box.Close()
                 End Sub
        Return answer
    End Function

    <Fact>
    Public Sub LoadLayout_OfAFileThatIsNoLayout_LeavesTheLayoutAsItWas()
        Dim file = Path.Combine(Path.GetTempPath(), "ha_075_bad_" & Guid.NewGuid().ToString("N") & ".xml")
        ' The file is well-formed XML but holds no dock layout.
        IO.File.WriteAllText(file, "<NotALayout />")
        Dim answer = AnswerFileDialog(file)
        Dim shown As New List(Of String)
        Dim boxAnswer = AnswerMessageBox(shown)
        Try
            Pane("Class View").Close()
            AddHandler Application.Idle, answer
            AddHandler Application.Idle, boxAnswer
            dialog.menuItemLoadLayout.PerformClick()
            ' The pane stays closed and the window style stays at its startup value, so the failed
            ' load changed nothing.
            Assert.True(Pane("Class View").Closed)
            Assert.Equal(WindowStyle.Office2003, Manager.WindowStyle)
            ' The error is shown, not dropped.
            Assert.Single(shown)
        Finally
            RemoveHandler Application.Idle, answer
            RemoveHandler Application.Idle, boxAnswer
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub SaveLayoutOverALongerFile()
        Dim file = Path.Combine(Path.GetTempPath(), "ha_075_long_" & Guid.NewGuid().ToString("N") & ".xml")
        ' 200000 characters is longer than the saved layout, so any old text left after the new
        ' content would make the XML load below fail.
        IO.File.WriteAllText(file, New String("x"c, 200000))
        Dim answer = AnswerFileDialog(file)
        Try
            ' With no overwrite prompt, no confirmation box appears, so the single file handler is
            ' enough.
            dialog.saveFileDialog1.OverwritePrompt = False
            AddHandler Application.Idle, answer
            dialog.menuItemSaveLayout.PerformClick()
            Dim saved As New Xml.XmlDocument()
            saved.Load(file)
            Assert.Equal("DockManagerLayout", saved.DocumentElement.Name)
        Finally
            RemoveHandler Application.Idle, answer
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub CaptionButtons_LogBeforeAndAfterPaneButtonClick()
        Dim commandWindow = Pane("Command Window")
        ' Before and After are logged around the close, so they are the last two lines.
        Manager.PerformPaneButtonClick(commandWindow, PaneButton.Close)
        Assert.True(commandWindow.Closed)
        Assert.Equal("[AfterPaneButtonClick] Pane = Command Window", LastEvent)
        Assert.Equal("[BeforePaneButtonClick] Pane = Command Window", Events.Items(Events.Items.Count - 2))
    End Sub

    <Fact>
    Public Sub TogglingTheDockState_FloatsThePane_AndLogsIt()
        Dim browser = Pane("Web Browser")
        ' Finally toggles back even if an assertion fails, and the check after it proves that a
        ' second toggle docks the pane again.
        Manager.ToggleDockState(browser)
        Try
            Assert.True(browser.IsFloating)
            Assert.Equal("[AfterToggleDockState] Pane = Web Browser", LastEvent)
            Assert.Contains("[BeforeToggleDockState] Pane = Web Browser", Events.Items.Cast(Of String)())
        Finally
            Manager.ToggleDockState(browser)
        End Try
        Assert.False(browser.IsFloating)
    End Sub

    <Fact>
    Public Sub BeforeDockChange_RefusesMovesIntoTheFillArea_ButAllowsOtherAreas()
        Dim taskList = Pane("Task List")
        Dim fill = Manager.DockAreas("FillDockArea")
        ' False means the BeforeDockChange handler cancelled the move, and the pane's area stays
        ' as it was; appending at index Panes.Count puts the pane last in the left area.
        Assert.False(Manager.MovePane(taskList, fill, 0))
        Assert.NotSame(fill, taskList.DockAreaPane)
        Dim left = Pane("Server Explorer").DockAreaPane
        Assert.True(Manager.MovePane(taskList, left, left.Panes.Count))
        Assert.Same(left, taskList.DockAreaPane)
        Assert.Equal("[AfterDockChange] Pane = Task List", LastEvent)
    End Sub

    <Fact>
    Public Sub ActivatingAPane_LogsDeactivateOfTheOldOne_ThenActivate()
        ' Activating Class View deactivates Server Explorer first, so the last two lines are
        ' Deactivate, then Activate.
        Pane("Server Explorer").Activate()
        Pane("Class View").Activate()
        Assert.Equal("[Activate] Pane = Class View", LastEvent)
        Assert.Equal("[Deactivate] Pane = Server Explorer", Events.Items(Events.Items.Count - 2))
    End Sub

    <Fact>
    Public Sub LogEventsOff_StopsThePaneLog()
        ' Logging is on at startup, and one click turns it off.
        dialog.menuItemLogEvents.PerformClick()
        Dim count = Events.Items.Count
        Pane("Class View").Activate()
        Assert.Equal(count, Events.Items.Count)
    End Sub

    <Fact>
    Public Sub ClearMenu_EmptiesTheListBoxItWasOpenedOn()
        ' The clear item works on the control the context menu was opened on, so the menu's
        ' private src_control field is set to the list box, as opening the menu there would do.
        GetType(ContextMenu).GetField("src_control", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(dialog.contextMenuListbox, Events)
        dialog.menuItemClearListbox.PerformClick()
        Assert.Empty(Events.Items)
    End Sub

    <Fact>
    Public Sub AddressReturn_Navigates_AndAddsTheAddressToTheHistoryOnce()
        Dim address = dialog.comboWebBrowserAddress
        address.Text = "http://localhost/docs"
        ' Return is pressed twice with the same text, and the address must appear in the history
        ' only once.
        Raise(address, "OnKeyDown", New KeyEventArgs(Keys.Return))
        Raise(address, "OnKeyDown", New KeyEventArgs(Keys.Return))
        Assert.Equal(1, address.Items.Cast(Of Object)().Count(Function(i) CStr(i) = "http://localhost/docs"))
    End Sub

End Class
