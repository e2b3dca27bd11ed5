' Tests the ribbon sample's main form and its customization provider with xUnit, reaching private
' designer fields through reflection. Run shows a new MainForm and hands the test its toolbars
' manager. The dialog tests open a modal dialog and use a WinForms timer, whose Tick is raised
' from the dialog's own message loop, to inspect the controls and press a button while the dialog
' is up. Failures raised inside Tick are stored and rethrown after the modal call returns, so they
' surface as the test's failure.
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Using_IRibbonCustomizationProvider
Imports Xunit

Public Class RibbonTests

    ''' <summary>
    ''' Reads a non-public instance field by its exact name and casts it to T. A wrong name makes
    ''' GetField return Nothing and the call throws; a wrong type fails the DirectCast.
    ''' </summary>
    Private Shared Function Field(Of T)(target As Object, name As String) As T
        Return DirectCast(target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target), T)
    End Function

    ''' <summary>
    ''' The form is shown before the test, so its Load work has built the ribbon. Finally closes it
    ''' whatever the test does.
    ''' </summary>
    Private Shared Sub Run(test As Action(Of MainForm, UltraToolbarsManager))
        Dim form As New MainForm()
        Try
            form.Show()
            test(form, Field(Of UltraToolbarsManager)(form, "ultraToolbarsManager1"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_BuildsTheTabsGroupsAndQuickAccessToolbar()
        Run(Sub(form, manager)
                Dim ribbon = manager.Ribbon
                Assert.True(ribbon.Visible)
                Assert.NotNull(ribbon.ApplicationMenuButtonImage)
                Assert.Equal(New String() {"Home", "ResizingDemo"}, ribbon.Tabs.Cast(Of RibbonTab)().Select(Function(t) t.Key).ToArray())
                Assert.Equal(New String() {"Clipboard", "Font"}, ribbon.Tabs("Home").Groups.Cast(Of RibbonGroup)().Select(Function(g) g.Key).ToArray())
                Dim clipboard = ribbon.Tabs("Home").Groups("Clipboard")
                Assert.Equal(RibbonToolSize.Large, clipboard.Tools("Paste").InstanceProps.PreferredSizeOnRibbon)
                Assert.Equal("Justify", manager.Tools("Justify").SharedProps.Caption)
                Assert.NotNull(manager.Tools("Cut").SharedProps.AppearancesSmall.Appearance.Image)
                ' The quick access toolbar order is checked exactly. The later customize test
                ' expects these four tools to stay first.
                Assert.Equal(New String() {"Save", "Open", "Undo", "Redo"}, ribbon.QuickAccessToolbar.Tools.Cast(Of ToolBase)().Select(Function(t) t.Key).ToArray())
                Dim horz = ribbon.Tabs("ResizingDemo").Groups("HorzGroup")
                Assert.Equal(RibbonToolSize.ImageOnly, horz.PreferredToolSize)
                Assert.Equal("Clipboard", horz.Tools("Copy").InstanceProps.ButtonGroup)
            End Sub)
    End Sub

    <Fact>
    Public Sub SetButton_GivesTheRibbonTheSamplesProvider()
        Run(Sub(form, manager)
                ' Clicking the button is the only step before the asserts, so the provider must be
                ' attached by that button's click handler.
                Field(Of UltraButton)(form, "_btnSetCustomForm").PerformClick()
                Dim provider = Assert.IsType(Of UsingIRibbonCustomizationProvider)(manager.Ribbon.RibbonCustomizationProvider)
                Assert.True(provider.AllowQATCustomizationResolved)
                Assert.True(provider.AllowRibbonCustomizationResolved)
            End Sub)
    End Sub

    ''' <summary>Shows the provider's dialog, runs the check while it is up, then clicks the button.</summary>
    Private Shared Function ShowDialog(manager As UltraToolbarsManager, type As RibbonCustomizationType, check As Action(Of UsingIRibbonCustomizationProvider), button As String) As DialogResult
        ' A new provider is created here and its dialog is shown directly, independent of any
        ' provider the form may have set.
        Dim provider As New UsingIRibbonCustomizationProvider()
        Dim failure As Exception = Nothing
        ' 200 ms lets the modal dialog appear before Tick runs. Tick is raised while
        ' ShowCustomizationDialog blocks.
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' Stopped first, so the check and the click run only once, even
                                   ' if the check throws.
                                   timer.Stop()
                                   Try
                                       check(provider)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   ' The button is pressed whether or not the check passed.
                                   ' Pressing it ends the modal loop and lets
                                   ' ShowCustomizationDialog return.
                                   Field(Of UltraButton)(provider, button).PerformClick()
                               End Sub
        timer.Start()
        Dim result = provider.ShowCustomizationDialog(manager, type)
        ' Rethrowing here turns a failed check into the test's failure once the dialog is already
        ' closed.
        If failure IsNot Nothing Then Throw failure
        Return result
    End Function

    <Fact>
    Public Sub RibbonCustomization_ShowsTheRibbonControl_AndItsStockOptions()
        Run(Sub(form, manager)
                Dim result = ShowDialog(manager, RibbonCustomizationType.Ribbon,
                    Sub(provider)
                        Dim panel = Field(Of UltraPanel)(provider, "ultraPanel2")
                        Dim control = Assert.IsType(Of RibbonCustomizationControl)(panel.ClientArea.Controls.Cast(Of Control)().Single())
                        Assert.Same(manager, control.ToolbarsManager)
                        ' Before any option is chosen, the control's modification options hold the
                        ' zero value.
                        Assert.Equal(CType(0, StockItemModificationOption), control.StockItemModificationOptions)
                        ' For a ribbon dialog the second option set is disabled.
                        Assert.False(Field(Of UltraOptionSet)(provider, "ultraOptionSet2").Enabled)
                        ' Choosing the first entry of the first option set changes the control's
                        ' options to the value 32767.
                        Field(Of UltraOptionSet)(provider, "ultraOptionSet1").CheckedIndex = 0
                        Assert.Equal(CType(32767, StockItemModificationOption), control.StockItemModificationOptions)
                    End Sub, "btnOK")
                Assert.Equal(DialogResult.OK, result)
            End Sub)
    End Sub

    <Fact>
    Public Sub QatCustomization_ShowsTheQatControl_AndCancelCancels()
        Run(Sub(form, manager)
                Dim result = ShowDialog(manager, RibbonCustomizationType.QAT,
                    Sub(provider)
                        Dim panel = Field(Of UltraPanel)(provider, "ultraPanel2")
                        Dim control = Assert.IsType(Of QATCustomizationControl)(panel.ClientArea.Controls.Cast(Of Control)().Single())
                        ' For the QAT dialog the roles flip: the first option set is disabled and
                        ' the second starts at index 1.
                        Assert.False(Field(Of UltraOptionSet)(provider, "ultraOptionSet1").Enabled)
                        Assert.Equal(1, Field(Of UltraOptionSet)(provider, "ultraOptionSet2").CheckedIndex)
                        Field(Of UltraOptionSet)(provider, "ultraOptionSet2").CheckedIndex = 0
                        Assert.Equal(CType(32767, StockItemModificationOption), control.StockItemModificationOptions)
                    End Sub, "btnCancel")
                ' Cancel gives DialogResult.Cancel even though an option was changed while the
                ' dialog was up.
                Assert.Equal(DialogResult.Cancel, result)
            End Sub)
    End Sub

    ''' <summary>The controls under the control, all levels.</summary>
    Private Shared Function All(root As Control) As Control()
        ' Depth-first, so each control comes just before its own descendants. The array is rebuilt
        ' on every call, so it reflects controls created since the last call.
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c))).ToArray()
    End Function

    <Fact>
    Public Sub CustomizeQuickAccessToolbar_FromTheRibbonsMenu_AddsATool_ButKeepsTheStockOnes()
        Run(Sub(form, manager)
                Field(Of UltraButton)(form, "_btnSetCustomForm").PerformClick()
                ' DoEvents lets the ribbon create its tool strips before they are searched.
                Application.DoEvents()
                ' The tab strip is taken as the first ToolStrip having an item with the Home tab's
                ' caption.
                Dim tabs = All(form).OfType(Of ToolStrip)().First(Function(s) s.Items.Cast(Of ToolStripItem)().Any(Function(i) i.Text = manager.Ribbon.Tabs("Home").Caption))
                tabs.ContextMenuStrip.Show(tabs, New Drawing.Point(5, 5))
                Dim customize = tabs.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Customize Quick Access Toolbar...")
                ' The customize command opens a modal dialog. The timer therefore polls every 100
                ' ms until a QATCustomizationControl is open in some form, then works that dialog
                ' from inside its message loop.
                Dim timer As New Timer With {.Interval = 100}
                AddHandler timer.Tick, Sub()
                                           Dim control = Application.OpenForms.Cast(Of Form)().SelectMany(Function(f) All(f)).OfType(Of QATCustomizationControl)().FirstOrDefault()
                                           If control Is Nothing Then Return
                                           timer.Stop()
                                           ' The test treats lists(0) as the tools that can be
                                           ' added and lists(1) as the toolbar's tools. This rests
                                           ' on the order in which All finds the list boxes.
                                           Dim lists = All(control).OfType(Of ListBox)().ToArray()
                                           Dim buttons = All(control).OfType(Of Button)().ToArray()
                                           lists(0).SelectedItem = manager.Tools("Cut").SharedProps.Caption
                                           buttons.First(Function(b) b.Text = "Add >>").PerformClick()
                                           ' Save is a stock tool and the dialog allows no change of stock items: it stays.
                                           lists(1).SelectedIndex = 0
                                           buttons.First(Function(b) b.Text = "<< Remove").PerformClick()
                                           ' OK is pressed on the form hosting the control. This
                                           ' closes the modal dialog, so customize.PerformClick
                                           ' can return.
                                           Field(Of UltraButton)(control.FindForm(), "btnOK").PerformClick()
                                       End Sub
                timer.Start()
                ' Blocks until the dialog closes; Tick does all the dialog work in between.
                customize.PerformClick()
                timer.Dispose()
                ' Cut is appended after the four tools, and Save is still first because its
                ' removal had no effect.
                Assert.Equal(New String() {"Save", "Open", "Undo", "Redo", "Cut"}, manager.Ribbon.QuickAccessToolbar.Tools.Select(Function(t) t.Key).ToArray())
            End Sub)
    End Sub

End Class
