' Sets up a sample form built around an explorer bar and a few controls that change it. The
' constructor attaches the event handlers, and the Load handler applies a style library if one is
' found, then sets the caption and sample info, fills the bar's first three groups, and lists the
' bar styles in a combo. Picking a combo entry switches the bar's style by position. The touch
' button toggles touch support and renames itself. Clicking a bar item shows a message naming it.
Imports System.IO
Imports System.Drawing
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.Touch

Namespace Infragistics.Samples

	Partial Public Class SampleForm
		Inherits Form

		Public Sub New()
			' This call is required by the Windows Form Designer.
			Me.InitializeComponent()

			' Add any initialization after the InitializeComponent() call.
			AddHandler Me.Load, AddressOf SampleForm_Load
			' These handlers can only be attached after InitializeComponent, because the controls
			' they reference are created there.
			AddHandler Me.btnEnableTouch.Click, AddressOf BtnEnableTouchClick
			AddHandler Me.cmbStyleOptions.ValueChanged, AddressOf cmbStyleOptions_ValueChanged
			AddHandler Me.ultraExplorerBar1.ItemClick, AddressOf UltraExplorerBar1ItemClick
		End Sub

		Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs)
			' Using disposes the theme stream once StyleManager.Load has read it; when no theme is
			' found the stream is Nothing, loading is skipped, and Using accepts the Nothing
			' value.
			Using theme As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If theme IsNot Nothing Then
				' load the StyleLibrary
				Infragistics.Win.AppStyling.StyleManager.Load(theme)
			End If
			End Using

			' Initialize the components on the form
			Me.InitializeForm()

			' Initialize the contents of the explorer bar   
			Me.InitializeExplorerBarContent()

			' Fill the combo with all the explorer bar styles
			Me.cmbStyleOptions.Items.Add(UltraExplorerBarStyle.ExplorerBar.ToString())
			' The items must be added in the order of the enum's underlying values, because the
			' ValueChanged handler casts the selected position straight to UltraExplorerBarStyle.
			Me.cmbStyleOptions.Items.Add(UltraExplorerBarStyle.Listbar.ToString())
			Me.cmbStyleOptions.Items.Add(UltraExplorerBarStyle.Toolbox.ToString())
			Me.cmbStyleOptions.Items.Add(UltraExplorerBarStyle.OutlookNavigationPane.ToString())
			Me.cmbStyleOptions.Items.Add(UltraExplorerBarStyle.VisualStudio2005Toolbox.ToString())
			' Index 2 is the third item added, so the combo starts on Toolbox.
			Me.cmbStyleOptions.SelectedIndex = 2
		End Sub

		Private Sub BtnEnableTouchClick(ByVal sender As Object, ByVal e As EventArgs)
			Me.ultraTouchProvider1.Enabled = Not Me.ultraTouchProvider1.Enabled
			' After toggling, the caption names the action for the next click: when touch is now
			' on, the button offers to disable it.
			Me.btnEnableTouch.Text = If(Me.ultraTouchProvider1.Enabled, My.Resources.Button_Disable_Touch, My.Resources.Button_Enable_Touch)
		End Sub

		Private Sub cmbStyleOptions_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

			' Position 0 maps to the enum value 0, position 1 to value 1, and so on, so the chosen
			' name and the applied style agree only while the item order matches the enum.
			Me.ultraExplorerBar1.Style = CType(Me.cmbStyleOptions.SelectedIndex, UltraExplorerBarStyle)
		End Sub

		Private Sub UltraExplorerBar1ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)

			' The clicked item is inserted into the resource format string through its string
			' form.
			MessageBox.Show(String.Format(My.Resources.ClickEvent, e.Item))
		End Sub

		Public Sub InitializeForm()
			Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

			''Assign image to the splitters.
			System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

			Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
			Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
			Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
			Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle
		End Sub

		Public Sub InitializeExplorerBarContent()
			Me.ultraExplorerBar1.NavigationPaneExpansionMode = NavigationPaneExpansionMode.OnButtonClick
			Me.ultraExplorerBar1.NavigationOverflowButtonAreaVisible = True

			' Add first group's content
			Dim firstGroup = Me.ultraExplorerBar1.Groups(0)
			If firstGroup IsNot Nothing Then
				firstGroup.Settings.Style = GroupStyle.Default
				' The relative path is resolved against the process's current directory, and each
				' appearance gets its own Bitmap loaded from the same icon.
				firstGroup.ItemSettings.AppearancesLarge.Appearance.Image = New Bitmap(IO.Path.Combine("..", "Images", "IGIcon.ico"))
				firstGroup.ItemSettings.AppearancesSmall.Appearance.Image = New Bitmap(IO.Path.Combine("..", "Images", "IGIcon.ico"))
			End If

			' Add second group's content
			Dim uComboEditor As New UltraComboEditor() With {.Dock = DockStyle.Top, .DropDownStyle = Infragistics.Win.DropDownStyle.DropDown, _
				.DataSource = New Extension.Models.TestData(), .SelectedIndex = 0}

			Dim secondGroup = Me.ultraExplorerBar1.Groups(1)
			If secondGroup IsNot Nothing Then
				' The ControlContainer style gives the group a Container whose Controls can host
				' the combo editor.
				secondGroup.Settings.Style = GroupStyle.ControlContainer
				secondGroup.Container.Controls.Add(uComboEditor)
			End If

			' Add third group's content
			Dim uCalculator As New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator() With {.Dock = DockStyle.Fill}

			Dim thirdGroup = Me.ultraExplorerBar1.Groups(2)
			If thirdGroup IsNot Nothing Then
				' The calculator fills the third group's container, while the combo in the second
				' group is docked to the top.
				thirdGroup.Settings.Style = GroupStyle.ControlContainer
				thirdGroup.Container.Controls.Add(uCalculator)
			End If
		End Sub
	End Class
End Namespace
