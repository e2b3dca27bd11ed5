Imports System.IO
Imports System.Reflection
Imports Infragistics.Extension
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinCarousel
Imports Infragistics.Win.UltraWinEditors

Partial Public Class SampleForm
	''' <summary>
	''' Both the spinner maximum and the number of carousel items, so it needs images
	''' motorcycle1.png up to motorcycle9.png.
	''' </summary>
	Protected itemSlots As Integer = 9
	Public Sub New()
		InitializeComponent()
		' Handlers are attached in Load, after InitializeForm, so the setup values assigned
		' there do not fire them.
		AddHandler Me.Load, AddressOf Form1Load
	End Sub

	Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)
		' With no theme resource, the default styling stays.
		Using theme = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If theme IsNot Nothing Then
				StyleManager.Load(theme)
			End If
		End Using

		InitializeForm()

		' when the combo edit value change check for the selected item in the combo list
		AddHandler cmbItemPath.ValueChanged, AddressOf cmbItemPath_ValueChanged

		' when the spinner value change check the value of spinner to increase/decrease
		' the no of items to be shown in the carousel
		AddHandler numItemSlots.ValueChanged, AddressOf numItemSlots_ValueChanged

		' when checkbox on, scrollButtons are shown
		AddHandler chkShowHide.CheckedChanged, AddressOf chkShowHide_CheckedChanged

		' on the value change of the toggle button, the scrollDirection gets changed
		AddHandler chkInvertScrolling.CheckedChanged, AddressOf chkInvertScrolling_CheckedChanged

		' on choosing the options horizontal or vertical from the option set, 
		' scrolling orientation of the carousel gets changed
		AddHandler optionScrollOrientation.ValueChanged, AddressOf optionScrollOrientation_ValueChanged

		' on clicking the save button, the carousel settings get saved to an xml file
		AddHandler btnSave.Click, AddressOf btnSave_Click

		' on clicking the Load button, the carousel settings saved in the xml are loaded
		AddHandler btnLoad.Click, AddressOf btnLoad_Click
	End Sub

	Private Sub cmbItemPath_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		ultraCarousel1.Path = UltraCarousel.GetPredefinedPath(CType(CInt(Me.cmbItemPath.Value), PredefinedPath))
		' A newly assigned predefined path does not keep the spinner's slot count, so it is
		' reapplied.
		ultraCarousel1.Path.ItemSlots = CInt(numItemSlots.Value)
	End Sub

	Private Sub numItemSlots_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		ultraCarousel1.Path.ItemSlots = CInt(numItemSlots.Value)
	End Sub

	Private Sub chkShowHide_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
		If chkShowHide.Checked Then
			ultraCarousel1.ScrollButtons = (CType((CarouselScrollButtonTypes.Left Or CarouselScrollButtonTypes.Right Or CarouselScrollButtonTypes.ShowOnMouseOver), Infragistics.Win.UltraWinCarousel.CarouselScrollButtonTypes))
		Else
			ultraCarousel1.ScrollButtons = CarouselScrollButtonTypes.None
		End If
	End Sub

	Private Sub chkInvertScrolling_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
		ultraCarousel1.InvertScrolling = chkInvertScrolling.Checked
	End Sub

	Private Sub optionScrollOrientation_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		' CheckedIndex 0 or 1 maps to Orientation Horizontal or Vertical. This relies on the
		' designer adding the items in that order.
		ultraCarousel1.ScrollingOrientation = CType(optionScrollOrientation.CheckedIndex, System.Windows.Forms.Orientation)
	End Sub

	Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs)
		' The relative file name resolves against the current working directory.
		ultraCarousel1.SaveAsXml("SaveSettings.xml")
	End Sub

	Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As EventArgs)
		If File.Exists("SaveSettings.xml") Then
			Using fileStream As FileStream = File.OpenRead("SaveSettings.xml")
				ultraCarousel1.LoadFromXml("SaveSettings.xml")
			End Using
			' Each assignment below fires its ValueChanged handler. The slot count is restored
			' first because the path handler reapplies numItemSlots.Value to the new path.
			numItemSlots.Value = ultraCarousel1.Path.ItemSlots
			cmbItemPath.Text = ultraCarousel1.Path.Name
			' Any scroll button flag other than None counts as shown.
			chkShowHide.Checked = If((ultraCarousel1.ScrollButtons = CarouselScrollButtonTypes.None), False, True)
			chkInvertScrolling.Checked = ultraCarousel1.InvertScrolling
			' The enum name matches the option DataValue strings "Horizontal" and "Vertical".
			optionScrollOrientation.Value = System.Enum.GetName(GetType(System.Windows.Forms.Orientation), ultraCarousel1.ScrollingOrientation)
		End If
	End Sub


	Public Sub InitializeForm()
		ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

		' Set splitter images
		FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

		' Initialize Sample Info
		sampleInfo.SampleDescription = My.Resources.SampleDescription
		sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
		sampleInfo.SampleTitle = My.Resources.SampleTitle
		For Each fieldInfo As PredefinedPath In [Enum].GetValues(GetType(PredefinedPath))
			Dim title As String = Infragistics.Win.UltraWinCarousel.Resources.GetString(String.Format("PredefinedPath_{0}", fieldInfo))
			cmbItemPath.Items.Add(fieldInfo, title)
		Next
		' The handlers are not attached yet, so the carousel keeps its designer path until the
		' user picks one.
		cmbItemPath.SelectedIndex = 2
		numItemSlots.MinValue = 1
		numItemSlots.MaxValue = itemSlots
		numItemSlots.Value = itemSlots
		' One item per possible slot, so the spinner can never ask for more slots than there
		' are items.
		For index As Integer = 0 To CInt(numItemSlots.MaxValue) - 1
			Dim temp As New CarouselItem(String.Format("Item{0}", index + 1))
			temp.Settings.Appearance.Image = GetImage(String.Format("motorcycle{0}.png", index + 1))
			ultraCarousel1.Items.Add(temp)
		Next

		ultraCarousel1.Path.ItemSlots = CInt(numItemSlots.Value)
		chkShowHide.Checked = True
		optionScrollOrientation.CheckedIndex = 0
		gbxScrollButtons.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
		chkInvertScrolling.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
	End Sub
	Private Shared Function GetImage(ByVal imageName As String) As Image
		Return AssemblyEx.GetImageResource(System.Reflection.Assembly.GetExecutingAssembly(), imageName)
	End Function
End Class
