' Shows the sample form with the working folder set to the test Images folder, and checks its
' explorer bar through public properties and simulated presses. Run saves and restores the
' process's current directory around each test. Press hands the bar a left press at a chosen
' height, so a test can find which header lies there, before and after a style or touch change.
' Other tests cover the touch toggle, a divide-by-zero on the calculator's buttons, and an item
' click whose message box is closed from Application.Idle.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.Touch
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Reads the private touch provider on each call, so every assertion sees the provider's
    ''' current state.
    ''' </summary>
    Private Shared Function Touch(form As SampleForm) As UltraTouchProvider
        Return DirectCast(GetType(SampleForm).GetField("ultraTouchProvider1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraTouchProvider)
    End Function

    ' The form reads ..\Images\IGIcon.ico from the working folder; the test copies the icon to
    ' Images beside it and works from that folder.
    Private Shared Sub Run(test As Action(Of SampleForm, UltraExplorerBar))
        ' The directory is saved first, so that the Finally block puts it back even when the form
        ' fails to load.
        Dim previous = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images")
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Lets the messages queued by Show run, so the groups are filled and laid out before
            ' the test.
            Application.DoEvents()
            test(form, Find(Of UltraExplorerBar)(form, "ultraExplorerBar1"))
        Finally
            form.Close()
            Environment.CurrentDirectory = previous
        End Try
    End Sub

    <Fact>
    Public Sub Load_FillsTheGroups_AndStartsAsAToolbox()
        Run(Sub(form, bar)
                ' This form starts in Toolbox style and uses the large images in group 0, unlike
                ' Form1.
                Assert.Equal(UltraExplorerBarStyle.Toolbox, bar.Style)
                Assert.Equal(5, Find(Of UltraComboEditor)(form, "cmbStyleOptions").Items.Count)
                Assert.NotNull(bar.Groups(0).ItemSettings.AppearancesLarge.Appearance.Image)
                Assert.Equal(GroupStyle.ControlContainer, bar.Groups(1).Settings.Style)
                Assert.Equal(0, bar.Groups(1).Container.Controls.OfType(Of UltraComboEditor)().Single().SelectedIndex)
                Assert.Single(bar.Groups(2).Container.Controls.OfType(Of Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator)())
            End Sub)
    End Sub

    <Fact>
    Public Sub StyleCombo_GivesTheBarTheChosenStyle()
        Run(Sub(form, bar)
                Dim combo = Find(Of UltraComboEditor)(form, "cmbStyleOptions")
                ' On this form, index 3 is OutlookNavigationPane and index 0 is ExplorerBar.
                combo.SelectedIndex = 3
                Assert.Equal(UltraExplorerBarStyle.OutlookNavigationPane, bar.Style)
                combo.SelectedIndex = 0
                Assert.Equal(UltraExplorerBarStyle.ExplorerBar, bar.Style)
            End Sub)
    End Sub

    ''' <summary>A left press at the height selects the group whose header is there.</summary>
    Private Shared Sub Press(bar As UltraExplorerBar, y As Integer)
        ' Calls Control.OnMouseDown by reflection at x = 20 with one left click, so the bar
        ' handles it as a real press without a mouse.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 20, y, 0)})
    End Sub

    <Fact>
    Public Sub StyleCombo_PutsTheLaterHeadersAtTheBottomOrUnderTheItems()
        Run(Sub(form, bar)
                Dim combo = Find(Of UltraComboEditor)(form, "cmbStyleOptions")
                ' With the style at index 1, a press 5 pixels above the bottom edge must hit group
                ' 2's header, the last one.
                combo.SelectedIndex = 1
                Press(bar, bar.ClientSize.Height - 5)
                Assert.Same(bar.Groups(2), bar.SelectedGroup)
                ' Group 0 is selected again first, so an unchanged selection after the next press
                ' shows that the press hit no header.
                bar.SelectedGroup = bar.Groups(0)
                combo.SelectedIndex = 2
                Press(bar, bar.ClientSize.Height - 5)
                ' With the style at index 2, the same bottom press leaves group 0 selected,
                ' because no header lies there.
                Assert.Same(bar.Groups(0), bar.SelectedGroup)
            End Sub)
    End Sub

    <Fact>
    Public Sub TouchButton_MakesTheHeadersAndItemsLower()
        Run(Sub(form, bar)
                ' Toolbox style: the Tasks header, its two items, then the Modify and Approve headers.
                Press(bar, 120)
                ' Before touch is on, a press at 120 hits the Modify header, which is group 1.
                Assert.Same(bar.Groups(1), bar.SelectedGroup)
                ' The selection is reset so that the touch click is the only change before the
                ' second press.
                bar.SelectedGroup = bar.Groups(0)
                Find(Of UltraButton)(form, "btnEnableTouch").PerformClick()
                Press(bar, 120)
                ' With touch on, the same height hits group 2's header instead.
                Assert.Same(bar.Groups(2), bar.SelectedGroup)
            End Sub)
    End Sub

    <Fact>
    Public Sub TouchButton_TogglesTouch_AndNamesTheNextAction()
        Run(Sub(form, bar)
                Dim button = Find(Of UltraButton)(form, "btnEnableTouch")
                Dim before = Touch(form).Enabled
                button.PerformClick()
                Assert.NotEqual(before, Touch(form).Enabled)
                Assert.Equal(If(Touch(form).Enabled, "Disable Touch", "Enable Touch"), button.Text)
                button.PerformClick()
                Assert.Equal(before, Touch(form).Enabled)
                ' The second click must also restore the button's text, so both the "Enable" and
                ' "Disable" wording are checked.
                Assert.Equal(If(before, "Disable Touch", "Enable Touch"), button.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Calculator_DividingByZero_ShowsAnError()
        Run(Sub(form, bar)
                Dim calculator = bar.Groups(2).Container.Controls.OfType(Of Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator)().Single()
                ' Each button's OnClick is called directly, so these keys skip the mouse message
                ' path.
                For Each key In {"7", "/", "0", "="}
                    GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(calculator.Controls.OfType(Of Button)().Single(Function(b) b.Text = key), New Object() {EventArgs.Empty})
                Next
                Assert.Equal("Cannot divide by zero", calculator.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAnItem_ShowsWhichItemWasClicked()
        Run(Sub(form, bar)
                bar.SelectedGroup = bar.Groups(0)
                ' The navigation pane style lists the selected group's items at the top.
                bar.Style = UltraExplorerBarStyle.OutlookNavigationPane
                Dim message As Form = Nothing
                Dim closeWhenShown As EventHandler = Nothing
                ' The message box is modal, and its loop raises Idle; the handler closes it there,
                ' then removes itself so it won't close any later form.
                closeWhenShown = Sub(s, e)
                                     message = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                                     If message Is Nothing Then Return
                                     RemoveHandler Application.Idle, closeWhenShown
                                     message.Close()
                                 End Sub
                AddHandler Application.Idle, closeWhenShown
                Try
                    GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0)})
                Finally
                    ' This removes the handler in case no form was found; removing it twice is
                    ' harmless.
                    RemoveHandler Application.Idle, closeWhenShown
                End Try
                Assert.NotNull(message)
                Assert.Same(bar.Groups(0).Items(0), bar.ActiveItem)
            End Sub)
    End Sub

End Class
