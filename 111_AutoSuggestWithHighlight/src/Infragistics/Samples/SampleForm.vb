' A Windows Forms sample that shares one value list of twelve month names between a combo editor
' and the grid's Label column, then lets the user restyle the highlight on matched text in
' suggestions. On load it applies an optional theme, fills captions and sample info, builds the
' value list and sets starting filter and completion modes. The button, option set and color
' picker handlers are attached only after that setup and read the value list field it fills.
' Option set indexes are cast straight to the library's enum types, so the order of the options
' must match the enum values.
Imports Microsoft.VisualBasic
Imports System
Imports Infragistics.Win.AppStyling

Imports System.IO
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Namespace Infragistics.Samples
Public Partial Class SampleForm
	Inherits System.Windows.Forms.Form

	Public Sub New()
		InitializeComponent()

		' Setup waits for the Load event, which runs after InitializeComponent has created every
		' designer control used below.
		AddHandler Load, New EventHandler(AddressOf Form1Load)
	End Sub

	Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)
		' GetTheme may return Nothing; the check skips styling in that case, and Using disposes
		' the stream only when one was returned.
		Using theme As Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If theme IsNot Nothing Then
				Infragistics.Win.AppStyling.StyleManager.Load(theme)
			End If
		End Using

		InitializeForm()
		InitializeControls()

		AddHandler btnBold.Click, AddressOf btnBold_Click
		AddHandler btnItalic.Click, AddressOf btnItalic_Click
		AddHandler btnUnderline.Click, AddressOf btnUnderline_Click
		AddHandler btnStrikeout.Click, AddressOf btnStrikeout_Click

		AddHandler optionAutoSuggestFilter.ValueChanged, AddressOf optionAutoSuggestFilter_ValueChanged
		AddHandler optionAutoComplete.ValueChanged, AddressOf optionAutoComplete_ValueChanged

		AddHandler ucpForeground.ValueChanged, AddressOf ucpForeground_ColorChanged
		AddHandler ucpBackground.ColorChanged, AddressOf ucpBackground_ColorChanged

	End Sub

	''' <summary>
	''' Shared by the grid column, the combo editor and every styling handler; it is assigned only
	''' inside CreateValueList.
	''' </summary>
	Private _valueList As ValueList

	Private Sub btnBold_Click(ByVal sender As Object, ByVal e As EventArgs)
		' Toggle rule: True becomes False, while False or Default becomes True, so the first click
		' on an unset property turns the style on.
		_valueList.AutoSuggestHighlightAppearance.FontData.Bold = If(_valueList.AutoSuggestHighlightAppearance.FontData.Bold = DefaultableBoolean.[True], DefaultableBoolean.[False], DefaultableBoolean.[True])
	End Sub

	Private Sub btnItalic_Click(ByVal sender As Object, ByVal e As EventArgs)
		_valueList.AutoSuggestHighlightAppearance.FontData.Italic = If(_valueList.AutoSuggestHighlightAppearance.FontData.Italic = DefaultableBoolean.[True], DefaultableBoolean.[False], DefaultableBoolean.[True])
	End Sub

	Private Sub btnUnderline_Click(ByVal sender As Object, ByVal e As EventArgs)
		_valueList.AutoSuggestHighlightAppearance.FontData.Underline = If(_valueList.AutoSuggestHighlightAppearance.FontData.Underline = DefaultableBoolean.[True], DefaultableBoolean.[False], DefaultableBoolean.[True])
	End Sub

	Private Sub btnStrikeout_Click(ByVal sender As Object, ByVal e As EventArgs)
		_valueList.AutoSuggestHighlightAppearance.FontData.Strikeout = If(_valueList.AutoSuggestHighlightAppearance.FontData.Strikeout = DefaultableBoolean.[True], DefaultableBoolean.[False], DefaultableBoolean.[True])
	End Sub

	Private Sub optionAutoSuggestFilter_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		' A sender of any other type yields Nothing, and the handler then changes nothing.
		Dim o As UltraOptionSet = TryCast(sender, UltraOptionSet)
		If o IsNot Nothing Then
			ApplyAutoSuggestFilter(o.CheckedIndex)
			If _valueList IsNot Nothing Then
				' Index 0 turns off formatting of filtered items and any other index turns it on.
				' The Nothing check guards the case where no list was created.
				If o.CheckedIndex = 0 Then
					_valueList.FormatFilteredItems = DefaultableBoolean.[False]
				Else
					_valueList.FormatFilteredItems = DefaultableBoolean.[True]
				End If
			End If
		End If
	End Sub

	Private Sub optionAutoComplete_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim o As UltraOptionSet = TryCast(sender, UltraOptionSet)
		If o IsNot Nothing Then
			' The checked index is passed on unchanged and becomes the enum value for both
			' controls.
			ApplyAutoCompleteMode(o.CheckedIndex)
		End If
	End Sub

	Private Sub ucpForeground_ColorChanged(ByVal sender As Object, ByVal e As EventArgs)
		' Copies the picked color into the appearance used to highlight matched text in
		' suggestions.
		_valueList.AutoSuggestHighlightAppearance.ForeColor = ucpForeground.Color
	End Sub

	Private Sub ucpBackground_ColorChanged(ByVal sender As Object, ByVal e As EventArgs)
		_valueList.AutoSuggestHighlightAppearance.BackColor = ucpBackground.Color
	End Sub

#Region "Initialization Methods"

	Public Sub InitializeForm()
		Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

		FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

		Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
		Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle
	End Sub

	Public Sub InitializeControls()
		'
		' Initialize data sources
		'
		CreateValueList(ultraGrid1)

		'
		' Initialize controls
		'
		ApplyAutoSuggestFilter(2)
		' These starting indexes set only the controls' modes, not the option sets' checked items.
		ApplyAutoCompleteMode(4)

		' Each control gets its own Font instance, 10 points in the generic sans-serif family.
		gbxAutoCompleteMode.Font = New Font(New FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10)
		gbxAutoSuggestFilterMode.Font = New Font(New FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10)
		gbxAppearanceHighlights.Font = New Font(New FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10)
		lblComboEditor.Font = New Font(New FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10)
		lblFontWeight.Font = New Font(New FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10)

		btnBold.Text = "B"
		btnBold.Font = New Font(New FontFamily("Times New Roman"), 11, FontStyle.Bold)

		btnItalic.Text = "I"
		btnItalic.Font = New Font(New FontFamily("Times New Roman"), 11, FontStyle.Bold Or FontStyle.Italic)

		btnUnderline.Text = "U"
		btnUnderline.Font = New Font(New FontFamily("Times New Roman"), 11, FontStyle.Bold Or FontStyle.Underline)

		btnStrikeout.Text = "abc"
		btnStrikeout.Font = New Font(New FontFamily("Times New Roman"), 7, FontStyle.Bold Or FontStyle.Strikeout)
	End Sub

#End Region

#Region "Sample Specific Code"

	Private Sub ApplyAutoSuggestFilter(ByVal index As Integer)
		' One integer drives both the combo editor and the grid column, so they stay in the same
		' mode. CType does no range check on the enum.
		ultraComboEditor1.AutoSuggestFilterMode = CType(index, AutoSuggestFilterMode)

		' Columns(0) is Label, the first column added by CreateEmptyTwoColumnTable.
		ultraGrid1.DisplayLayout.Bands(0).Columns(0).AutoSuggestFilterMode = CType(index, AutoSuggestFilterMode)
	End Sub

	Private Sub ApplyAutoCompleteMode(ByVal index As Integer)
		ultraComboEditor1.AutoCompleteMode = CType(index, Infragistics.Win.AutoCompleteMode)

		ultraGrid1.DisplayLayout.Bands(0).Columns(0).AutoCompleteMode = CType(index, Infragistics.Win.AutoCompleteMode)
	End Sub

	''' <summary>
	''' The grid argument is used only to attach the list to the column; binding and the list lookup
	''' go through ultraGrid1.
	''' </summary>
	Public Sub CreateValueList(ByVal grid As UltraGrid)

		' Binding must come first, because it creates band 0 with the Label and Value columns that
		' the next lines and the Apply methods index into.
		ultraGrid1.DataSource = CreateEmptyTwoColumnTable()

		' With this guard, a repeated call does not add a second "vList" and leaves the earlier
		' wiring as it was.
		If (Not ultraGrid1.DisplayLayout.ValueLists.Exists("vList")) Then
			_valueList = ultraGrid1.DisplayLayout.ValueLists.Add("vList")
			' Each item pairs a data value from 1 through 12 with a month name as its display
			' text.
			_valueList.ValueListItems.Add(1, "January")
			_valueList.ValueListItems.Add(2, "February")
			_valueList.ValueListItems.Add(3, "March")
			_valueList.ValueListItems.Add(4, "April")
			_valueList.ValueListItems.Add(5, "May")
			_valueList.ValueListItems.Add(6, "June")
			_valueList.ValueListItems.Add(7, "July")
			_valueList.ValueListItems.Add(8, "August")
			_valueList.ValueListItems.Add(9, "September")
			_valueList.ValueListItems.Add(10, "October")
			_valueList.ValueListItems.Add(11, "November")
			_valueList.ValueListItems.Add(12, "December")

			grid.DisplayLayout.Bands(0).Columns("Label").ValueList = _valueList
			ultraComboEditor1.ValueList = _valueList
		End If
	End Sub

	''' <summary>
	''' The table has no rows. Label defaults to the String type, and Value holds unsigned integers.
	''' </summary>
	Private Function CreateEmptyTwoColumnTable() As DataTable
		Dim table = New DataTable()
		table.Columns.Add("Label")
		table.Columns.Add("Value", GetType(UInteger))

		Return table
	End Function

#End Region
End Class
End Namespace
