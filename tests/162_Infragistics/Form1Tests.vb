' Shows the standalone explorer bar form and checks it through its controls and private fields.
' Run points the private image folder at the test copy before Show, lets pending messages run, and
' then hands the form and its bar to each test. The tests cover the initial layout, how the style
' combo's indexes map to bar styles, the touch toggle, and an item click whose message box is
' closed from the Idle event.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.Touch
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

' The part's second program: the standalone explorer bar screen (TouchEnabledExplorerBar.Form1).
Public Class Form1Tests

    ''' <summary>
    ''' Looks up a private instance field on Form1's type; callers read or write it through the
    ''' returned FieldInfo with a form instance.
    ''' </summary>
    Private Shared Function Field(form As TouchEnabledExplorerBar.Form1, name As String) As FieldInfo
        Return GetType(TouchEnabledExplorerBar.Form1).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function

    ' The form reads IGIcon.ico from Images four folders above the running exe's path (here the
    ' test runner's); the test points that folder at the copy of the icon beside the tests.
    Private Shared Sub Run(test As Action(Of TouchEnabledExplorerBar.Form1, UltraExplorerBar))
        Dim form As New TouchEnabledExplorerBar.Form1()
        Try
            ' This must be set before Show, because Show raises Load, which reads the icon from
            ' this folder. The trailing "/" keeps the same form as the value the constructor
            ' builds.
            Field(form, "_imagePath").SetValue(form, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images") & "/")
            form.Show()
            ' Lets the layout and handle messages queued by Show run before the test reads
            ' positions and contents.
            Application.DoEvents()
            test(form, Find(Of UltraExplorerBar)(form, "UltraExplorerBar1"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ImagePath_IsTheImagesFolderThreeFoldersAboveTheExesFolder()
        ' The constructor alone fills _imagePath, so the form is never shown and is disposed
        ' rather than closed.
        Dim form As New TouchEnabledExplorerBar.Form1()
        Try
            Dim exeFolder = Path.GetDirectoryName(Application.ExecutablePath)
            ' GetFullPath collapses the three ".." steps up from the exe's folder, and the "/" is
            ' appended because the stored path ends with it.
            Dim expected = Path.GetFullPath(Path.Combine(exeFolder, "..", "..", "..", "Images")) & "/"
            Assert.Equal(expected, Field(form, "_imagePath").GetValue(form))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Load_FillsTheGroups_AndStartsAsAnOutlookNavigationPane()
        Run(Sub(form, bar)
                Assert.Equal(UltraExplorerBarStyle.OutlookNavigationPane, bar.Style)
                Assert.Equal(5, Find(Of UltraComboEditor)(form, "ultraComboEditorStyle").Items.Count)
                Assert.NotNull(bar.Groups(0).ItemSettings.AppearancesSmall.Appearance.Image)
                Assert.Equal(GroupStyle.ControlContainer, bar.Groups(1).Settings.Style)
                Dim combo = bar.Groups(1).Container.Controls.OfType(Of UltraComboEditor)().Single()
                ' The combo in group 1's container starts with its first of three entries
                ' selected.
                Assert.Equal(3, combo.Items.Count)
                Assert.Equal(0, combo.SelectedIndex)
                Assert.Single(bar.Groups(2).Container.Controls.OfType(Of Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator)())
            End Sub)
    End Sub

    <Fact>
    Public Sub StyleCombo_GivesTheBarTheStyleInItsOwnOrder()
        Run(Sub(form, bar)
                Dim combo = Find(Of UltraComboEditor)(form, "ultraComboEditorStyle")
                ' The indexes do not follow the enum's order: 3 gives Toolbox, 4 gives
                ' VisualStudio2005Toolbox and 1 gives Listbar.
                combo.SelectedIndex = 3
                Assert.Equal(UltraExplorerBarStyle.Toolbox, bar.Style)
                combo.SelectedIndex = 4
                Assert.Equal(UltraExplorerBarStyle.VisualStudio2005Toolbox, bar.Style)
                combo.SelectedIndex = 1
                Assert.Equal(UltraExplorerBarStyle.Listbar, bar.Style)
            End Sub)
    End Sub

    <Fact>
    Public Sub TouchButton_TogglesTouch_AndNamesTheNextAction()
        Run(Sub(form, bar)
                Dim button = Find(Of UltraButton)(form, "btnEnableTouch")
                ' The touch provider is read from its private field, because the form exposes it
                ' nowhere else.
                Dim touch = DirectCast(Field(form, "_UltraTouchProvider1").GetValue(form), UltraTouchProvider)
                Dim before = touch.Enabled
                button.PerformClick()
                Assert.NotEqual(before, touch.Enabled)
                ' The button names the action its next click will take, so when touch is on it
                ' reads "Disable Touch".
                Assert.Equal(If(touch.Enabled, "Disable Touch", "Enable Touch"), button.Text)
                button.PerformClick()
                Assert.Equal(before, touch.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAnItem_ShowsAMessage_WhichTheTestCloses()
        Run(Sub(form, bar)
                ' In ExplorerBar style the first group's items sit under its header, where the
                ' later press lands.
                bar.Style = UltraExplorerBarStyle.ExplorerBar
                bar.SelectedGroup = bar.Groups(0)
                Dim message As Form = Nothing
                Dim closeWhenShown As EventHandler = Nothing
                ' The handler is declared first and assigned afterward so that it can remove
                ' itself by name once it has closed the message.
                closeWhenShown = Sub(s, e)
                                     ' The message is modal and blocks OnMouseDown until closed,
                                     ' but its own loop still raises Idle, so the handler finds
                                     ' the one other visible form and closes it.
                                     message = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                                     If message Is Nothing Then Return
                                     RemoveHandler Application.Idle, closeWhenShown
                                     message.Close()
                                 End Sub
                AddHandler Application.Idle, closeWhenShown
                Try
                    ' The first item, below the first group's header.
                    GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 20, 45, 0)})
                Finally
                    ' Removes the handler again in case no message appeared; removing it a second
                    ' time after it removed itself does nothing.
                    RemoveHandler Application.Idle, closeWhenShown
                End Try
                Assert.NotNull(message)
                ' The press must also make the first item of the first group the active one.
                Assert.Same(bar.Groups(0).Items(0), bar.ActiveItem)
            End Sub)
    End Sub

End Class
