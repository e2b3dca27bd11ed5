' Demonstrates the grid's fixed and template add-row features on a form that binds the grid to
' invoice detail data and mirrors the add-row, separator and prompt settings into option controls.
' When the grid initializes its layout, the handler sets the demo defaults, fills the combos and
' then copies the layout values into the controls. Each control's change handler writes its value
' straight back to the grid layout, so loading the controls also passes through those handlers.
' The appearance buttons share one picker form that is rebuilt on every click, and a user close
' only hides this form so it can be shown again.
Namespace SamplesExplorer
Public Class frmAddRow
    Implements ISamplesBase

    ''' <summary>
    ''' Shared by all four appearance buttons; stays Nothing until the first click, after which it
    ''' always holds the most recently created picker.
    ''' </summary>
    Private appearancePickerForm As frmAppearancePicker = Nothing


#Region "ISampleInterface Public Implementations"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub 'hideMe
    ''' <summary>
    ''' Shows the form modelessly under an optional owner; when owner is Nothing the current Owner
    ''' is left unchanged.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If
        Me.Show()
        ' Escape activates the title button, because CancelButton routes the Escape key to it.
        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub 'ShowMe
#End Region

#Region "Implementations"

    ''' <summary>
    ''' Text for the sample list comes from controls on this form, so editing the label or title
    ''' button changes what the explorer shows.
    ''' </summary>
    Public ReadOnly Property Description() As String
        Get
            Return Me.ultraLabelDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property



    ''' <summary>
    ''' Reads the image file on every call and returns a new Image each time, so the caller owns and
    ''' should dispose it; Image.FromFile throws if the file under the graphics path is missing.
    ''' </summary>
    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\FixedAddRow.PNG")
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property
#End Region

    Private Sub FrmAddRow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the initial value of the Text property of the grid to an empty string,
        ' so it won't try to resolve it for the control to match the start value of 
        ' the override (where none is specified).
        Me.UltraGrid1.Text = ""

        ' The grid is bound only to the Customers_Invoice_Detail member of this data set.
        Dim ds As New InvoiceData("")
        Me.UltraGrid1.DataSource = ds.Customers_Invoice_Detail

    End Sub

    Private Sub FrmAddRow_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        ' Demo defaults are applied before the controls are loaded, so the controls below start
        ' out showing these values rather than the grid's built-in ones.
        e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop

        e.Layout.Override.TemplateAddRowAppearance.BackColor = Color.FromArgb(245, 250, 255)
        e.Layout.Override.TemplateAddRowAppearance.ForeColor = SystemColors.GrayText

        e.Layout.Override.AddRowAppearance.BackColor = Color.LightYellow
        e.Layout.Override.AddRowAppearance.ForeColor = Color.Blue

        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.FixedAddRow
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = System.Drawing.SystemColors.Control

        e.Layout.Override.TemplateAddRowPrompt = My.Resources.frmAddRow_TemplateAddRowPrompt
        e.Layout.Override.TemplateAddRowPromptAppearance.ForeColor = Color.Maroon
        e.Layout.Override.TemplateAddRowPromptAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Index 5 is the sixth column of the root band, so the bound table must have at least six
        ' columns or this line throws; new rows start with this text in that column.
        e.Layout.Bands(0).Columns(5).DefaultCellValue = "(DefaultValue)"

        e.Layout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        e.Layout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill

        ' Load controls
        Me.LoadAllowAddNewCombo(Me.ultraComboEditorAllowAddNew)
        ' Lists every member of the border style enum, so the combo values can be cast straight
        ' back to that enum in its ValueChanged handler.
        Me.LoadEnumCombo(Me.ultraComboEditorSpecialRowSeparatorBorderStyle, GetType(Infragistics.Win.UIElementBorderStyle))
        ' Must run after binding so that band 0 already has its columns.
        Me.LoadColumnsCombo(Me.ultraComboEditorSpecialRowPromptField, e.Layout.Bands(0))

        ' Set control values
        Me.ultraComboEditorAllowAddNew.Value = e.Layout.Override.AllowAddNew
        ' Setting each control's value fires its change handler, which writes the same value back
        ' into the layout; the AllowAddNew assignment just above also enables the separator group
        ' and scrolls the template row.
        Me.ultraComboEditorSpecialRowSeparatorBorderStyle.Value = e.Layout.Override.BorderStyleSpecialRowSeparator
        Me.ultraNumericEditorAddRowSpacingAfter.Value = e.Layout.Override.TemplateAddRowSpacingAfter
        Me.ultraNumericEditorAddRowSpacingBefore.Value = e.Layout.Override.TemplateAddRowSpacingBefore
        Me.ultraNumericEditorSeparatorHeight.Value = e.Layout.Override.SpecialRowSeparatorHeight
        Me.ultraCheckEditorAddNewBox.Checked = Not (e.Layout.AddNewBox.Hidden)
        Me.ultraCheckEditorCardView.Checked = e.Layout.Bands(0).CardView
        ' Masks out the FixedAddRow flag so the box is checked whenever that flag is set, even
        ' alongside other separator flags; with the default set above, FixedAddRow And FixedAddRow
        ' equals FixedAddRow, so it starts checked.
        Me.ultraCheckEditorSeparator.Checked = (e.Layout.Override.SpecialRowSeparator And Infragistics.Win.UltraWinGrid.SpecialRowSeparator.FixedAddRow) = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.FixedAddRow
        Me.ultraTextEditorAddRowPrompt.Value = e.Layout.Override.TemplateAddRowPrompt

    End Sub

    ''' <summary>
    ''' Items are added as boxed enum values, so the combo's Value is the enum member itself.
    ''' </summary>
    Private Sub LoadEnumCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal enumType As Type)

        ultraCombo.Items.Clear()

        For Each enum_value As [Enum] In [Enum].GetValues(enumType)
            ultraCombo.Items.Add(enum_value)
        Next enum_value

    End Sub

    ''' <summary>
    ''' Item values are the column objects themselves, with the header caption as display text; the
    ''' prompt field handler relies on that to tell a column from the None entry.
    ''' </summary>
    Private Sub LoadColumnsCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal band As Infragistics.Win.UltraWinGrid.UltraGridBand)

        ultraCombo.Items.Clear()

        ' Add a blank item to represent "None".
        ultraCombo.Items.Add(DBNull.Value, "None")

        ' Add all the columns...
        For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In band.Columns
            ultraCombo.Items.Add(col, col.Header.Caption)
        Next col

        ' Set the index...
        If ultraCombo.Items.Count > 0 Then
            ' Index 0 is always the None entry, so selecting it clears the prompt field through
            ' the ValueChanged handler.
            ultraCombo.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills the combo by hand instead of enumerating the enum, so only these six AllowAddNew
    ''' values can be chosen and cast back in the ValueChanged handler.
    ''' </summary>
    Private Sub LoadAllowAddNewCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' Modified this method to add additional items.
        ultraCombo.Items.Clear()
        ultraCombo.Items.Add(Infragistics.Win.UltraWinGrid.AllowAddNew.No)
        ultraCombo.Items.Add(Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop, "FixedAddRowOnTop (v5.2)")
        ultraCombo.Items.Add(Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnBottom, "FixedAddRowOnBottom (v5.2)")
        ultraCombo.Items.Add(Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom)
        ultraCombo.Items.Add(Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop)
        ultraCombo.Items.Add(Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTopWithTabRepeat)
    End Sub

    ''' <summary>
    ''' Closes and disposes any picker still open before making a new one, so at most one picker
    ''' exists and each click starts with a fresh form.
    ''' </summary>
    Private Sub CreateAppearancePicker()
        If appearancePickerForm IsNot Nothing Then
            appearancePickerForm.Close()     ' AlwaysOnTop property requires closing the form
            appearancePickerForm.Dispose()
        End If
        appearancePickerForm = New frmAppearancePicker
    End Sub

    ''' <summary>
    ''' TemplateAddRow is Nothing when no template row exists, such as when adding is turned off,
    ''' and a hidden row is skipped so no scroll is attempted for it.
    ''' </summary>
    Private Sub ScrollTemplateRowIntoView()
        ' If the template row is showing, scroll it into view.
        Dim templateRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid1.Rows.TemplateAddRow

        If Not templateRow Is Nothing AndAlso Not templateRow.HiddenResolved Then
            Me.UltraGrid1.ActiveRowScrollRegion.ScrollRowIntoView(templateRow)
        End If
    End Sub

    ''' <summary>
    ''' The combo only holds AllowAddNew values, so the cast holds as long as an item is selected.
    ''' </summary>
    Private Sub UltraComboEditorAllowAddNew_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraComboEditorAllowAddNew.ValueChanged

        Dim allowAddNew As Infragistics.Win.UltraWinGrid.AllowAddNew = CType(Me.ultraComboEditorAllowAddNew.Value, Infragistics.Win.UltraWinGrid.AllowAddNew)

        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = allowAddNew

        ' Separator settings only matter when an add row can appear, so the group is disabled for
        ' No and enabled for every other mode.
        Me.ultraGroupBoxSeparatorGroupBox.Enabled = Not (Infragistics.Win.UltraWinGrid.AllowAddNew.No = allowAddNew)

        ' Scroll the template row into view as necessary
        Me.ScrollTemplateRowIntoView()

    End Sub

    Private Sub UltraButtonAddRowAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonAddRowAppearance.Click

        Me.CreateAppearancePicker()
        ' Passes the live appearance object, so edits made in the picker change the grid directly.
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.AddRowAppearance, My.Resources.frmAddRow_AddRowAppearance)

    End Sub

    Private Sub UltraButtonTemplateAddRowAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonTemplateAddRowAppearance.Click

        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance, My.Resources.frmAddRow_TemplateAddRowAppearance)

    End Sub


    Private Sub UltraNumericEditorAddRowSpacingBefore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraNumericEditorAddRowSpacingBefore.ValueChanged
        ' CInt rounds the editor value; the spacing is applied at once to the template add row.
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowSpacingBefore = CInt(Me.ultraNumericEditorAddRowSpacingBefore.Value)
    End Sub

    Private Sub UltraNumericEditorAddRowSpacingAfter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraNumericEditorAddRowSpacingAfter.ValueChanged
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowSpacingAfter = CInt(Me.ultraNumericEditorAddRowSpacingAfter.Value)
    End Sub

    Private Sub UltraCheckEditorAddNewBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorAddNewBox.CheckedChanged

        ' The checkbox means visible, so its state is inverted into Hidden.
        Me.UltraGrid1.DisplayLayout.AddNewBox.Hidden = Not (ultraCheckEditorAddNewBox.Checked)

        ' Scroll the template row into view as necessary
        Me.ScrollTemplateRowIntoView()

    End Sub

    Private Sub UltraCheckEditorCardView_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorCardView.CheckedChanged

        Me.UltraGrid1.DisplayLayout.Bands(0).CardView = ultraCheckEditorCardView.Checked
        ' Expand and collapse are disabled in card view, and the second button copies the first so
        ' both always share one state.
        Me.ultraButtonCollapseAll.Enabled = Not Me.UltraGrid1.DisplayLayout.Bands(0).CardView
        Me.ultraButtonExpandAll.Enabled = Me.ultraButtonCollapseAll.Enabled

        ' Scroll the template row into view as necessary
        Me.ScrollTemplateRowIntoView()

    End Sub

    Private Sub UltraButtonExpandAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraButtonExpandAll.Click

        ' Passing True also expands descendant rows at every level, not only the top rows.
        Me.UltraGrid1.Rows.ExpandAll(True)

    End Sub

    Private Sub UltraButtonCollapseAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraButtonCollapseAll.Click

        Me.UltraGrid1.Rows.CollapseAll(True)

    End Sub

    Private Sub UltraCheckEditorSingleBand_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSingleBand.CheckedChanged

        ' Checked shows only the root band; unchecked shows child bands as well.
        If Me.ultraCheckEditorSingleBand.Checked Then
            Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Else
            Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand
        End If

    End Sub

    Private Sub UltraCheckEditorSeparator_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSeparator.CheckedChanged

        ' Checked sets the separator to FixedAddRow alone; unchecked clears every separator flag,
        ' not just FixedAddRow.
        If Me.ultraCheckEditorSeparator.Checked Then
            Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.FixedAddRow
        Else
            Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.None
        End If

    End Sub

    Private Sub UltraButtonSeparatorAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonSeparatorAppearance.Click

        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparatorAppearance, My.Resources.frmAddRow_SeparatorAppearance)

    End Sub

    Private Sub UltraButtonAddRowPromptAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonAddRowPromptAppearance.Click

        Me.CreateAppearancePicker()
        Me.appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowPromptAppearance, My.Resources.frmAddRow_PromptAppearance)

    End Sub

    ''' <summary>
    ''' Reads the raw value as Object because the editor can hold something that isn't a whole
    ''' number.
    ''' </summary>
    Private Sub UltraNumericEditorSeparatorHeight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraNumericEditorSeparatorHeight.ValueChanged

        Dim val As Object = Me.ultraNumericEditorSeparatorHeight.Value
        Dim value As Integer

        Try
            value = Convert.ToInt32(val)
        Catch
            ' When conversion fails, -1 is used and written back into the editor so it shows a
            ' number; the handler then runs again with -1, and this call goes on to apply -1 as
            ' the separator height.
            value = -1
            ' Add this so the display doesn't show a string.

            Me.ultraNumericEditorSeparatorHeight.Value = value
        End Try

        Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparatorHeight = value

    End Sub

    Private Sub UltraComboEditorSpecialRowSeparatorBorderStyle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraComboEditorSpecialRowSeparatorBorderStyle.ValueChanged

        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSpecialRowSeparator = CType(Me.ultraComboEditorSpecialRowSeparatorBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)

    End Sub

    Private Sub UltraComboEditorSpecialRowPromptField_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraComboEditorSpecialRowPromptField.ValueChanged

        Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn = Nothing

        ' The None entry holds DBNull rather than a column, so it fails this type test and leaves
        ' column as Nothing.
        If TypeOf Me.ultraComboEditorSpecialRowPromptField.Value Is Infragistics.Win.UltraWinGrid.UltraGridColumn Then
            column = CType(Me.ultraComboEditorSpecialRowPromptField.Value, Infragistics.Win.UltraWinGrid.UltraGridColumn)
        End If

        If Not column Is Nothing Then
            ' The band stores the column key, not the column object; for example, picking the
            ' column whose caption is shown passes its Key string.
            Me.UltraGrid1.DisplayLayout.Bands(0).SpecialRowPromptField = column.Key
        Else
            Me.UltraGrid1.DisplayLayout.Bands(0).SpecialRowPromptField = Nothing
        End If

    End Sub

    Private Sub UltraTextEditorAddRowPrompt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraTextEditorAddRowPrompt.ValueChanged

        ' Reads Text instead of Value so the prompt is always a String, and an empty box gives an
        ' empty prompt.
        Dim val As String = Me.ultraTextEditorAddRowPrompt.Text

        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowPrompt = val

    End Sub

End Class
End Namespace
