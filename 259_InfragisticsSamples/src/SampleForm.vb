' Sets up a form that shows a set of editor controls and lets the user change them live. The Load
' handler loads a theme stream, runs InitializeForm to set the caption, the sample info, the fonts
' and the combo data, and only then attaches the control event handlers. Those handlers turn the
' touch provider on and off, add or remove one left and one right editor button on twelve editors,
' switch the spin buttons on four editors, and copy the chosen font name onto a label.
Option Infer On
'*	TouchEnabledEditors_VB.vb
'*	Description:
'*	This file contains code that shows how to use the UltraTouchProvider to enable the Ultra Editors.
'*  Sample Title :Editors in Touch Enabled Environment
'* ------------------------------------------------------------------------------------------------------
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Extension.Models

Partial Public Class SampleForm

	Public Sub New()
		'Required for Windows Form Designer support
		InitializeComponent()
		' Load is wired here, after InitializeComponent, so the designer-created controls exist by
		' the time SampleForm_Load uses them.
		AddHandler Load, AddressOf SampleForm_Load
	End Sub

	''' <summary>
	''' The theme is loaded before InitializeForm so the controls pick up its styles. Control
	''' handlers are attached last, so changes made during InitializeForm do not run them.
	''' </summary>
	Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Using themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			' With no theme stream, the form keeps its default look and loading goes on.
			If themeStream IsNot Nothing Then
				Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
			End If
		End Using

		' Initializes Form
		InitializeForm()

		AddHandler btnEasyTouch.Click, AddressOf btnEasyTouch_Click
		AddHandler chkAddButtonRightLeft.CheckedChanged, AddressOf chkAddButtonRightLeft_CheckedChanged
		AddHandler chkAddSpinButton.CheckedChanged, AddressOf chkAddSpinButton_CheckedChanged
		AddHandler ultraFontNameEditor.ValueChanged, AddressOf ultraFontNameEditor_ValueChanged
	End Sub

	Private Sub btnEasyTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Each click flips the current state, so two clicks return the provider to where it
		' started.
		ultraTouchProvider1.Enabled = Not ultraTouchProvider1.Enabled
		' The caption names the next action. Once touch is enabled, the button offers the disable
		' text.
		btnEasyTouch.Text = If(ultraTouchProvider1.Enabled, My.Resources.Resources.Button_Disable_Touch, My.Resources.Resources.Button_Enable_Touch)
	End Sub

	''' <summary>
	''' Adds or removes a left and a right editor button on each editor on the form.
	''' </summary>
	Private Sub chkAddButtonRightLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

		' The handler ignores the checkbox's Checked value and decides from button counts alone.
		' One EditorButton object is passed to the Add of every editor.
		Dim rightButton As EditorButton = New EditorButton()
		' Only the calculator drop-down's count is read. For example, a count of 0 adds the button
		' to all twelve editors and a count of 1 removes index 0 from all twelve. RemoveAt(0)
		' therefore needs each of the other eleven to hold a button whenever the calculator does.
		If (Me.ultraCalculatorDropDown.ButtonsLeft.Count < 1) Then
			Me.ultraCalculatorDropDown.ButtonsLeft.Add(rightButton)
			Me.ultraColorPicker.ButtonsLeft.Add(rightButton)
			Me.ultraCombo.ButtonsLeft.Add(rightButton)
			Me.ultraComboEditor.ButtonsLeft.Add(rightButton)
			Me.ultraCurrencyEditor.ButtonsLeft.Add(rightButton)
			Me.ultraDateTimeEditor.ButtonsLeft.Add(rightButton)
			Me.ultraFontNameEditor.ButtonsLeft.Add(rightButton)
			Me.ultraMaskedEdit.ButtonsLeft.Add(rightButton)
			Me.ultraNumericEditor.ButtonsLeft.Add(rightButton)
			Me.ultraTextEditor.ButtonsLeft.Add(rightButton)
			Me.ultraTimeSpanEditor.ButtonsLeft.Add(rightButton)
			Me.ultraTimeZoneEditor.ButtonsLeft.Add(rightButton)
		Else
			Me.ultraCalculatorDropDown.ButtonsLeft.RemoveAt(0)
			Me.ultraColorPicker.ButtonsLeft.RemoveAt(0)
			Me.ultraCombo.ButtonsLeft.RemoveAt(0)
			Me.ultraComboEditor.ButtonsLeft.RemoveAt(0)
			Me.ultraCurrencyEditor.ButtonsLeft.RemoveAt(0)
			Me.ultraDateTimeEditor.ButtonsLeft.RemoveAt(0)
			Me.ultraFontNameEditor.ButtonsLeft.RemoveAt(0)
			Me.ultraMaskedEdit.ButtonsLeft.RemoveAt(0)
			Me.ultraNumericEditor.ButtonsLeft.RemoveAt(0)
			Me.ultraTextEditor.ButtonsLeft.RemoveAt(0)
			Me.ultraTimeSpanEditor.ButtonsLeft.RemoveAt(0)
			Me.ultraTimeZoneEditor.ButtonsLeft.RemoveAt(0)
		End If


		' This repeats the left-side step for ButtonsRight, again keyed on the calculator
		' drop-down's count.
		Dim leftButton As EditorButton = New EditorButton()
		If (Me.ultraCalculatorDropDown.ButtonsRight.Count < 1) Then
			Me.ultraCalculatorDropDown.ButtonsRight.Add(leftButton)
			Me.ultraColorPicker.ButtonsRight.Add(leftButton)
			Me.ultraCombo.ButtonsRight.Add(leftButton)
			Me.ultraComboEditor.ButtonsRight.Add(leftButton)
			Me.ultraCurrencyEditor.ButtonsRight.Add(leftButton)
			Me.ultraDateTimeEditor.ButtonsRight.Add(leftButton)
			Me.ultraFontNameEditor.ButtonsRight.Add(leftButton)
			Me.ultraMaskedEdit.ButtonsRight.Add(leftButton)
			Me.ultraNumericEditor.ButtonsRight.Add(leftButton)
			Me.ultraTextEditor.ButtonsRight.Add(leftButton)
			Me.ultraTimeSpanEditor.ButtonsRight.Add(leftButton)
			Me.ultraTimeZoneEditor.ButtonsRight.Add(leftButton)
		Else
			Me.ultraCalculatorDropDown.ButtonsRight.RemoveAt(0)
			Me.ultraColorPicker.ButtonsRight.RemoveAt(0)
			Me.ultraCombo.ButtonsRight.RemoveAt(0)
			Me.ultraComboEditor.ButtonsRight.RemoveAt(0)
			Me.ultraCurrencyEditor.ButtonsRight.RemoveAt(0)
			Me.ultraDateTimeEditor.ButtonsRight.RemoveAt(0)
			Me.ultraFontNameEditor.ButtonsRight.RemoveAt(0)
			Me.ultraMaskedEdit.ButtonsRight.RemoveAt(0)
			Me.ultraNumericEditor.ButtonsRight.RemoveAt(0)
			Me.ultraTextEditor.ButtonsRight.RemoveAt(0)
			Me.ultraTimeSpanEditor.ButtonsRight.RemoveAt(0)
			Me.ultraTimeZoneEditor.ButtonsRight.RemoveAt(0)
		End If
	End Sub

	Private Sub chkAddSpinButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Each line flips that editor's own current value, for example Always becomes Never.
		' Because of this the four editors can drift apart if their starting styles differ.
		Me.ultraCurrencyEditor.SpinButtonDisplayStyle = If((Me.ultraCurrencyEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always), Infragistics.Win.ButtonDisplayStyle.Never, Infragistics.Win.ButtonDisplayStyle.Always)
		Me.ultraDateTimeEditor.SpinButtonDisplayStyle = If((Me.ultraDateTimeEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always), Infragistics.Win.ButtonDisplayStyle.Never, Infragistics.Win.ButtonDisplayStyle.Always)
		' The masked editor uses a different enumeration, switching between None and OnRight
		' instead of Always and Never.
		Me.ultraMaskedEdit.SpinButtonDisplayStyle = If((Me.ultraMaskedEdit.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.None), Infragistics.Win.SpinButtonDisplayStyle.OnRight, Infragistics.Win.SpinButtonDisplayStyle.None)
		Me.ultraNumericEditor.SpinButtonDisplayStyle = If((Me.ultraNumericEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always), Infragistics.Win.ButtonDisplayStyle.Never, Infragistics.Win.ButtonDisplayStyle.Always)
	End Sub

	''' <summary>
	''' Runs on every value change, so the label always shows the last chosen font name.
	''' </summary>
	Private Sub ultraFontNameEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		' An emptied editor gives Nothing, which leaves the label in its default font.
		Me.lblFontNameEditor.Appearance.FontData.Name = CStr(Me.ultraFontNameEditor.Value)
	End Sub

	Public Sub InitializeForm()
		' The caption is set through the form manager's style settings rather than the form's Text
		' property.
		ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

		FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

		'Set UI for code-viewer usercontrol
		Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		' The sample info control gets its C# and VB code paths and its title from resources.
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
		Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle


		' Both checkboxes get a 10-point generic sans-serif font, replacing their designer fonts.
		Me.chkAddButtonRightLeft.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
		Me.chkAddSpinButton.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)

		'assigns data to combo
		Me.ultraCombo.DataSource = New TestData()
		' The combo starts with placeholder text instead of a chosen row.
		Me.ultraCombo.SelectedText = "Select Item"
		' Each combo gets its own TestData instance. SelectedIndex 1 selects the second item,
		' since the index is zero-based.
		Me.ultraComboEditor.DataSource = New TestData()
		Me.ultraComboEditor.SelectedIndex = 1

		'UltraCheckEditor drawing focus issue.
		Me.ultraCheckEditor.DrawFilter = New RemoveFocusRectangle
		'UltraTabControl drawing focus rect.
		Me.tabControl1.DrawFilter = New RemoveFocusRectangle
		'UltraOptionSet drawing focus rect.
		Me.ultraOptionSet.DrawFilter = New RemoveFocusRectangle
	End Sub
End Class 'SampleForm
