' Builds a form where a grid column and a combo editor share one weekday value list with
' contains-style auto-suggest, and lets check boxes and colored buttons restyle how matched text
' is highlighted. Load applies a style library, binds test data, creates the shared list once,
' then runs the bold handler so the checked state reaches the list. Every style handler writes
' into the same _valueList field and does nothing while it is Nothing.
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

Public Class MainForm
    ''' <summary>
    ''' Shared by the grid's "Label" column and the combo editor, so one highlight change shows in
    ''' both; stays Nothing until CreateValueList runs.
    ''' </summary>
    Private _valueList As ValueList


    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '' Load style library
        Dim styleOb As New GetStyleLibrary()
        StyleManager.Load(styleOb.GetIsl())

        Me.UltraGrid1.DataSource = New TestData
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns(0).AutoCompleteMode = AutoCompleteMode.Suggest
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns(0).AutoSuggestFilterMode = AutoSuggestFilterMode.Contains
        Me.UltraCheckEditor_FontBold.Checked = True
        Me.UltraComboEditor1.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.UltraComboEditor1.AutoSuggestFilterMode = AutoSuggestFilterMode.Contains
        ' Keeps the "vList" key from being added twice to the layout's ValueLists collection.
        If Not Me.UltraGrid1.DisplayLayout.ValueLists.Exists("vList") Then
            CreateValueList(Me.UltraGrid1)
        End If
        ' Any CheckedChanged raised by setting Checked earlier ran before the list existed and was
        ' skipped, so the handler is called directly to apply bold.
        UltraCheckEditor_FondBold_CheckedChanged(Me.UltraCheckEditor_FontBold, EventArgs.Empty)
    End Sub

    Private Sub UltraCheckEditor_FondBold_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraCheckEditor_FontBold.CheckedChanged
        If _valueList IsNot Nothing Then
            _valueList.AutoSuggestHighlightAppearance.FontData.Bold = If(UltraCheckEditor_FontBold.Checked, DefaultableBoolean.True, DefaultableBoolean.False)
        End If
    End Sub

    Private Sub UltraCheckEditor_FontItalic_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraCheckEditor_FontItalic.CheckedChanged
        If _valueList IsNot Nothing Then
            _valueList.AutoSuggestHighlightAppearance.FontData.Italic = If(UltraCheckEditor_FontItalic.Checked, DefaultableBoolean.True, DefaultableBoolean.False)
        End If
    End Sub

    Private Sub UltraCheckEditor_FontStikeout_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraCheckEditor_FontStrikeout.CheckedChanged
        If _valueList IsNot Nothing Then
            _valueList.AutoSuggestHighlightAppearance.FontData.Strikeout = If(UltraCheckEditor_FontStrikeout.Checked, DefaultableBoolean.True, DefaultableBoolean.False)
        End If
    End Sub

    ''' <summary>
    ''' Each button's own BackColor is the color it applies, here as the text color of the normal
    ''' suggest highlight.
    ''' </summary>
    Private Sub Foreground_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ForegroundBlue.Click, btn_ForegroundGreen.Click, btn_ForegroundRed.Click
        Dim btn = TryCast(sender, System.Windows.Forms.Button)
        If btn IsNot Nothing Then
            If _valueList IsNot Nothing Then
                _valueList.AutoSuggestHighlightAppearance.ForeColor = btn.BackColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' These buttons set the background of the highlight only on the selected suggestion, again
    ''' taking the button's BackColor.
    ''' </summary>
    Private Sub Background_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ForegroundPink.Click, btn_ForegroundSkyBlue.Click, btn_ForegroundYellow.Click
        Dim btn = TryCast(sender, System.Windows.Forms.Button)
        If btn IsNot Nothing Then
            If _valueList IsNot Nothing Then
                _valueList.AutoSuggestHighlightSelectedAppearance.BackColor = btn.BackColor
            End If
        End If
    End Sub

    Public Sub CreateValueList(ByVal grid As UltraGrid)
        Me._valueList = New ValueList()
        ' The field ends up holding the list returned by Add, which the grid layout keeps under
        ' key "vList".
        Me._valueList = Me.UltraGrid1.DisplayLayout.ValueLists.Add("vList")
        ' Values 1 to 7 are stored, while the weekday names are what users see and what
        ' auto-suggest matches.
        Me._valueList.ValueListItems.Add(1, "Monday")
        Me._valueList.ValueListItems.Add(2, "Tuesday")
        Me._valueList.ValueListItems.Add(3, "Wednesday")
        Me._valueList.ValueListItems.Add(4, "Thursday")
        Me._valueList.ValueListItems.Add(5, "Friday")
        Me._valueList.ValueListItems.Add(6, "Saturday")
        Me._valueList.ValueListItems.Add(7, "Sunday")
        ' The grid parameter supplies the band, but the list itself is always added to
        ' UltraGrid1's layout.
        grid.DisplayLayout.Bands(0).Columns("Label").ValueList = Me._valueList
        Me.UltraComboEditor1.ValueList = Me._valueList
    End Sub

End Class
