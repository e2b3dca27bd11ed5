' A sample form that lets the user adjust an UltraTabControl's new-tab button location, close
' button location and closing, scroll buttons, scroll button types and scroll track extent, each
' through its own combo box, check box, option set or track bar. The constructor loads an optional
' style, builds the components and then attaches every handler; the Load handler creates the tabs
' and fills the three enum combos. Each handler writes the editor's current value straight to one
' tab control property, and the scroll-type handlers set or clear a single ScrollButtonTypes flag
' so the other flags are kept. Handlers that affect scrolling call EnableScrollButtons afterwards
' so the option groups stay editable only when they apply, and a shared text box follows the
' selected tab's text.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports System.IO
Imports Infragistics.Shared
Namespace Infragistics.Samples
	''' <summary>
	''' Sample demonstrate working with different type of scroll buttons
	''' available in ig tab control: Next/Prev Page, Next/Prev Tab, First/Last
	''' Tab, and scroll track. It also shows how to set their visibility and
	''' placement.
	''' </summary>
    Public Partial Class SampleForm
        Inherits Form
        Public Sub New()
            ' The style stream is read and disposed before InitializeComponent runs; when the
            ' resource lookup returns Nothing, no style is loaded and the form keeps its default
            ' look.
            Using s As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme( _
                                "SampleBrowser.isl", Nothing)

            If s IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(s)
            End If
            End Using
            InitializeComponent()

            ' Handlers are attached only after InitializeComponent, so they can react to the
            ' selections that Form1Load makes on the combos.
            AddHandler Me.Load, New EventHandler(AddressOf Form1Load)
            AddHandler Me.cmbNewTabBtnLocation.ValueChanged, New EventHandler(AddressOf cmbNewTabBtnLocation_ValueChanged)
            AddHandler Me.ultraTabControl1.AfterNewTabButtonClicked, New Infragistics.Win.UltraWinTabControl.AfterNewTabButtonClickedEventHandler(AddressOf ultraTabControl1_AfterNewTabButtonClicked)
            AddHandler Me.cmbCloseBtnLocation.ValueChanged, New EventHandler(AddressOf cmbCloseBtnLocation_ValueChanged)
            AddHandler Me.cmbScrollButtons.ValueChanged, New EventHandler(AddressOf cmbScrollButtons_ValueChanged)
            AddHandler Me.chkAllowTabClosing.CheckedChanged, New EventHandler(AddressOf chkAllowTabClosing_CheckedChanged)
            AddHandler Me.optionScrollBtnTypes.ValueChanged, New EventHandler(AddressOf optionScrollBtnTypes_ValueChanged)
            AddHandler Me.chkFirstLastTab.CheckedChanged, New EventHandler(AddressOf chkFirstLastTab_CheckedChanged)
            AddHandler Me.chkNextPrevTab.CheckedChanged, New EventHandler(AddressOf chkNextPrevTab_CheckedChanged)
            AddHandler Me.chkNextPrevPage.CheckedChanged, New EventHandler(AddressOf chkNextPrevPage_CheckedChanged)
            AddHandler Me.chkThumb.CheckedChanged, New EventHandler(AddressOf chkThumb_CheckedChanged)
            AddHandler Me.ultraTabControl1.SelectedTabChanged, New Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(AddressOf ultraTabControl1_SelectedTabChanged)
            AddHandler Me.scrollTrackBar.ValueChanged, New EventHandler(AddressOf scrollTrackBar_ValueChanged)
        End Sub

#Region "Events"


        ''' <summary>
        ''' Event handler for Form1Load.  Sets up the form with default values.
        ''' </summary>
        ''' <param name="sender">The object which raises the event.</param>
        ''' <param name="e">An EventArgs that contains the event data.</param>		
        Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)
            InitializeForm()
            ' Creates 10 tabs.
            CreateTabs(10)

            ' The ValueChanged handlers cast a list position to the enum, which works because
            ' GetValues lists the values sorted by value; position 3 becomes the enum value 3,
            ' provided the values run 0, 1, 2 and so on.
            LoadEnumsIntoCombo(cmbNewTabBtnLocation, GetType(NewTabButtonLocation))
            cmbNewTabBtnLocation.SelectedIndex = 3
            LoadEnumsIntoCombo(cmbCloseBtnLocation, GetType(TabCloseButtonLocation))
            LoadEnumsIntoCombo(cmbScrollButtons, GetType(TabScrollButtons))

            ' DropDownList allows no typed text, so SelectedIndex always points at a listed enum
            ' value or is -1.
            cmbNewTabBtnLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
            cmbCloseBtnLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
            cmbScrollButtons.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList

            ' Scrolling counts as on when the ScrollButtons choice is not the first list item, and
            ' option index 1 means the Default scroll types are in use.
            EnableScrollButtons(cmbScrollButtons.SelectedIndex > 0, optionScrollBtnTypes.CheckedIndex = 1)
        End Sub


        Private Sub cmbNewTabBtnLocation_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' A SelectedIndex of -1 means nothing is selected, and casting it would give a value
            ' that is not in the enum.
            If cmbNewTabBtnLocation.SelectedIndex > -1 Then
                Me.ultraTabControl1.NewTabButtonLocation = _
                                    CType(cmbNewTabBtnLocation.SelectedIndex, NewTabButtonLocation)
            End If
        End Sub

        Private Sub ultraTabControl1_AfterNewTabButtonClicked(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.TabEventArgs)
            ' Tabs.Count already includes the new tab, so the first click after the ten initial
            ' tabs names it with 11; after one tab is closed, the next new tab gets a number an
            ' existing tab already has. No space is added here, unlike in CreateTabs.
            e.Tab.Text = My.Resources.Resources.Tab & _
                        Me.ultraTabControl1.Tabs.Count.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ' The shared pane shows the new tab's text at once rather than waiting for a selection
            ' change.
            tbSharedPane.Text = e.Tab.Text
        End Sub

        Private Sub cmbCloseBtnLocation_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' The same -1 guard as for the new-tab combo; the list position is cast to
            ' TabCloseButtonLocation.
            If cmbCloseBtnLocation.SelectedIndex > -1 Then
                Me.ultraTabControl1.CloseButtonLocation = _
                CType(cmbCloseBtnLocation.SelectedIndex, TabCloseButtonLocation)
            End If

        End Sub

        Private Sub cmbScrollButtons_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            If cmbScrollButtons.SelectedIndex > -1 Then
                Me.ultraTabControl1.ScrollButtons = _
                    CType(cmbScrollButtons.SelectedIndex, TabScrollButtons)
            End If

            ' Choosing the first ScrollButtons item disables the selective options, whatever the
            ' scroll type option says.
            EnableScrollButtons(cmbScrollButtons.SelectedIndex > 0, optionScrollBtnTypes.CheckedIndex = 1)
        End Sub

        Private Sub chkAllowTabClosing_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            Me.ultraTabControl1.AllowTabClosing = chkAllowTabClosing.Checked
        End Sub

        Private Sub optionScrollBtnTypes_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' Or adds the Default bits and And Not removes only them, so any flags set by the
            ' check boxes below stay as they are.
            If optionScrollBtnTypes.CheckedIndex = 1 Then ' Default
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes Or ScrollButtonTypes.Default
            Else
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes And Not ScrollButtonTypes.Default
            End If

            EnableScrollButtons(cmbScrollButtons.SelectedIndex > 0, optionScrollBtnTypes.CheckedIndex = 1)
        End Sub

        ''' <summary>
        ''' Each check box owns one flag: checking it ORs the flag in and unchecking clears just
        ''' that flag.
        ''' </summary>
        Private Sub chkFirstLastTab_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            If chkFirstLastTab.Checked Then
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes Or ScrollButtonTypes.FirstLastTab
            Else
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes And Not ScrollButtonTypes.FirstLastTab
            End If
        End Sub

        Private Sub chkNextPrevTab_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            If chkNextPrevTab.Checked Then
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes Or ScrollButtonTypes.NextPrevTab
            Else
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes And Not ScrollButtonTypes.NextPrevTab
            End If
        End Sub

        Private Sub chkNextPrevPage_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            If chkNextPrevPage.Checked Then
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes Or ScrollButtonTypes.NextPrevPage
            Else
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes And Not ScrollButtonTypes.NextPrevPage
            End If

        End Sub

        ''' <summary>
        ''' The thumb flag also controls the scroll track group, since the track extent only matters
        ''' while the thumb is shown.
        ''' </summary>
        Private Sub chkThumb_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            If chkThumb.Checked Then
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes Or ScrollButtonTypes.Thumb
                gbxScrollTrack.Enabled = True
            Else
                ultraTabControl1.ScrollButtonTypes = ultraTabControl1.ScrollButtonTypes And Not ScrollButtonTypes.Thumb
                gbxScrollTrack.Enabled = False
            End If
        End Sub

        ''' <summary>
        ''' Shows the text of the selected tab in the shared pane.
        ''' </summary>
        ''' <param name="sender">The object which fires the event.</param>
        ''' <param name="e">SelectedTabChangedEventArgs Object</param> 	
        Private Sub ultraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs)
            ' The event can report no tab, and the pane is then cleared instead of reading Text
            ' from Nothing.
            If e.Tab IsNot Nothing Then
                tbSharedPane.Text = e.Tab.Text
            Else
                tbSharedPane.Text = String.Empty
            End If

        End Sub

        Private Sub scrollTrackBar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' The track bar value becomes the extent unchanged, and the label shows the same
            ' number, formatted with the invariant culture so it does not depend on the user's
            ' locale.
            Me.ultraTabControl1.ScrollTrackExtent = Me.scrollTrackBar.Value
            Me.lblScrollTrack.Text = (scrollTrackBar.Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
        End Sub

#End Region 'Events

#Region "Methods"

        '---------------------------------------------------------------------------
        ''' <summary>
        ''' Initializes Form
        ''' </summary>
        Public Sub InitializeForm()
            Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
            FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)
            Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
            Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
            Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
            Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle
            Me.lblNewTabBtnLocation.Font = New Font("Microsoft Sans Serif", 10)
            Me.chkAllowTabClosing.Font = New Font("Microsoft Sans Serif", 10)
            Me.lblCloseBtnLocation.Font = New Font("Microsoft Sans Serif", 10)
            Me.lblScrollBtn.Font = New Font("Microsoft Sans Serif", 10)
            Me.gbxTabLayoutStyles.Font = New Font("Microsoft Sans Serif", 10)
            ' This assignment comes after the one at the start of the method, so this resource is
            ' the caption the form ends up with.
            Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.TabControlButtons

            ' Called before the combos are filled, so this always disables gbxSelectiveOptions
            ' here.
            EnableScrollButtons(cmbScrollButtons.SelectedIndex > 0, optionScrollBtnTypes.CheckedIndex = 1)

            ' Tabs that do not fit completely are not drawn in part, which leaves the scroll
            ' buttons to reach them.
            Me.ultraTabControl1.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.False

        End Sub


        ''' <summary>
        ''' Creates specified Tabs
        ''' </summary>
        Public Sub CreateTabs(ByVal tabCount As Integer)
            ' Produces tabCount tabs (10 gives Tab1..Tab10). With tabCount of 0 or less, no
            ' tabs are added.
            For i As Integer = 1 To tabCount
                ' The key is "Tab" plus the number and the text is the resource string, a space
                ' and the number; for example, i = 3 gives key Tab3.
                Me.ultraTabControl1.Tabs.Add("Tab" & i.ToString(System.Globalization.CultureInfo.InvariantCulture), My.Resources.Resources.Tab & " " & i)
            Next
        End Sub

        Private Sub LoadEnumsIntoCombo(ByVal combo As UltraComboEditor, ByVal type As Type)
            ' Items hold the boxed enum values themselves, so the list order follows the numeric
            ' values and matches the index-to-enum casts in the handlers.
            Dim values As Array = [Enum].GetValues(type)

            For Each value As Object In values
                combo.Items.Add(value)
            Next value

            ' Selecting the first item can raise the combo's ValueChanged, so the tab control can
            ' start from each enum's first value.
            combo.SelectedIndex = 0

        End Sub
        ''' <summary>
        ''' The selective options group is enabled only when scroll buttons are on and the Default
        ''' type is not chosen; for example, scroll buttons on with Default checked still leaves the
        ''' group disabled.
        ''' </summary>
        Public Sub EnableScrollButtons(ByVal isScrollEnabled As Boolean, ByVal isDefault As Boolean)

            If Not isScrollEnabled Then
                Me.gbxSelectiveOptions.Enabled = False
            Else
                If isDefault Then
                    Me.gbxSelectiveOptions.Enabled = False
                Else
                    Me.gbxSelectiveOptions.Enabled = True
                End If
            End If

            ' The scroll track group follows the thumb check box whatever the other two arguments
            ' are, which matches what chkThumb_CheckedChanged sets.
            Me.gbxScrollTrack.Enabled = Me.chkThumb.Checked

        End Sub

#End Region 'Methods

    End Class
End Namespace
