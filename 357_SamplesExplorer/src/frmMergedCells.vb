' Shows customer data in a grid with merged cells and lets the user change the merge settings
' while the form is open. Assigning the data source on Load makes the grid raise InitializeLayout,
' which sets the merging, sorting and column order and fills every settings combo. Each combo's
' ValueChanged handler writes its value either to the layout-wide Override or to the column chosen
' in the column combo, read through SelectedColumn. The appearance buttons share a single picker
' form held in a field. A user close only hides the form, so the host can show the same instance
' again through ShowMe.
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
Public Class frmMergedCells
    Implements ISamplesBase


    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
        'SHOW THE FORM MODALLESS(NON-MODAL)
        If (Not owner Is Nothing) Then
            ' Without an owner the form stays unowned and is simply shown.
            Me.Owner = owner
        End If

        ' Show is non-modal and returns at once, so the settings below are applied to a form that
        ' is already visible.
        Show()

        ' Pressing Escape now clicks btnTitle.
        Me.CancelButton = btnTitle

        CenterToParent()

        Me.MaximizeBox = True

    End Sub
    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmMergedCells_Description

        End Get
    End Property

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub


    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Try
                ' Any failure to load the preview image, such as a missing file, gives Nothing
                ' instead of an exception.
                Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath + "\Previews\MergedCells.PNG")
            Catch ex As Exception
                Return Nothing
            End Try


        End Get
    End Property


    Public ReadOnly Property SampleName() As String
        Get
            ' The sample name comes from the button caption, so changing that caption changes the
            ' name.
            Return btnTitle.Text
        End Get
    End Property
    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Private Sub FrmMergedCells_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        UltraGrid1.Text = ""

        Dim cd As New clsADONWind
        ' Assigning the data source makes the grid build its layout and raise InitializeLayout, so
        ' the combos are filled from here.
        UltraGrid1.DataSource = cd.GetCustomers
    End Sub

    Private Sub FrmMergedCells_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closes not started by the user, such as application shutdown, go ahead normally.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Cancelling keeps this instance alive so ShowMe can show it again later.
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        '//SET MERGED CELL OPTIONS

        e.Layout.Override.MergedCellStyle = MergedCellStyle.Always
        ' VirtualRect is the starting value that the override combo shows once it is synced at the
        ' end of this handler.
        e.Layout.Override.MergedCellContentArea = MergedCellContentArea.VirtualRect
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        e.Layout.Override.MergedCellAppearance.BackColor = Color.LightYellow

        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

        'Set the add row feature
        e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop

        'Other layout settings for fixed, scrolled headers
        e.Layout.ScrollStyle = ScrollStyle.Immediate
        ' Combined with fixed headers, the grid scrolls live and can scroll until the last row is
        ' at the top.
        e.Layout.ScrollBounds = ScrollBounds.ScrollToLastItem

        e.Layout.UseFixedHeaders = True

        'set the add row feature
        e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop

        ''SORTING FEATURE

        e.Layout.Bands(0).SortedColumns.Add("Country", False)
        ' Country is added first, so rows sort by country and then by city inside each country.
        ' Both sorts are ascending (False means not descending). Equal values end up next to each
        ' other, which lets them merge.
        e.Layout.Bands(0).SortedColumns.Add("City", False)

        ''Setting the visible positions

        e.Layout.Bands(0).Columns("Country").Header.VisiblePosition = 0
        ' These keys must match columns in the data returned by GetCustomers.
        e.Layout.Bands(0).Columns("City").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Region").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("CompanyName").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("ContactName").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("ContactTitle").Header.VisiblePosition = 5

        ' The combos are refilled each time the layout is initialized, so a rebind starts them
        ' from a clean list.
        LoadEnumCombo(Me.ultraComboEditorOverrideMergedCellStyle, GetType(MergedCellStyle))
        LoadEnumCombo(Me.ultraComboEditorOverrideMergedCellContentArea, GetType(MergedCellContentArea))

        LoadEnumCombo(Me.ultraComboEditorColumnMergedCellStyle, GetType(MergedCellStyle))
        LoadEnumCombo(Me.ultraComboEditorColumnMergedCellContentArea, GetType(MergedCellContentArea))

        LoadEnumCombo(Me.ultraComboEditorColumnMergedCellEvaluationType, GetType(MergedCellEvaluationType))

        ' Selecting the first item here raises the column combo's ValueChanged, which enables the
        ' per-column editors and loads that column's settings.
        LoadColumnsCombo(Me.ultraComboEditorColumn, Me.UltraGrid1.DisplayLayout)

        ' This must come after the enum combos are filled. Setting Value raises the handlers,
        ' which write the same values back to the Override.
        Me.ultraComboEditorOverrideMergedCellStyle.Value = e.Layout.Override.MergedCellStyle
        Me.ultraComboEditorOverrideMergedCellContentArea.Value = e.Layout.Override.MergedCellContentArea

    End Sub
    ''' <summary>
    ''' Each item's value is the boxed enum itself, so the ValueChanged handlers can DirectCast the
    ''' combo Value back to the enum type.
    ''' </summary>
    Private Sub LoadEnumCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, _
                                ByVal enumType As Type)

        ultraCombo.Items.Clear()

        For Each value As [Enum] In [Enum].GetValues(enumType)
            ultraCombo.Items.Add(value)
        Next

    End Sub

    ''' <summary>
    ''' Lists every column of every band. Each item's value is the column object and its text is the
    ''' band key, " - " and the header caption. With no columns, nothing is selected and
    ''' SelectedColumn stays Nothing.
    ''' </summary>
    Private Sub LoadColumnsCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, _
                                ByVal layout As UltraGridLayout)

        ultraCombo.Items.Clear()

        For Each band As UltraGridBand In layout.Bands
            For Each column As UltraGridColumn In band.Columns
                ultraCombo.Items.Add(column, column.Band.Key & " - " & column.Header.Caption)
            Next
        Next

        If ultraCombo.Items.Count > 0 Then ultraCombo.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Any earlier picker is closed and disposed before a new one is created, so at most one is
    ''' kept.
    ''' </summary>
    Private Sub CreateAppearancePicker()

        If appearancePickerForm IsNot Nothing Then
            appearancePickerForm.Close()
            appearancePickerForm.Dispose()

        End If

        appearancePickerForm = New frmAppearancePicker

    End Sub

    Private Sub UltraComboEditorOverrideMergedCellStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorOverrideMergedCellStyle.ValueChanged

        Dim currentValue As MergedCellStyle = DirectCast(ultraComboEditorOverrideMergedCellStyle.Value, MergedCellStyle)
        UltraGrid1.DisplayLayout.Override.MergedCellStyle = currentValue

    End Sub

    Private Sub UltraComboEditorOverrideMergedCellContentArea_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorOverrideMergedCellContentArea.ValueChanged

        Dim currentValue As MergedCellContentArea = DirectCast(ultraComboEditorOverrideMergedCellContentArea.Value, MergedCellContentArea)
        UltraGrid1.DisplayLayout.Override.MergedCellContentArea = currentValue

    End Sub

    Private Sub UltraButtonOverrideMergedCellAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonOverrideMergedCellAppearance.Click

        CreateAppearancePicker()

        ' Passes the Override's merged-cell appearance object and a caption from resources.
        appearancePickerForm.ShowMe(UltraGrid1.DisplayLayout.Override.MergedCellAppearance, My.Resources.frmMergedCells_MergedCellAppearance)

    End Sub

    Private Sub UltraComboEditorColumnMergedCellStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorColumnMergedCellStyle.ValueChanged

        ' The per-column handlers do nothing while no column is selected.
        If Me.SelectedColumn IsNot Nothing Then
            Dim currentValue As MergedCellStyle = DirectCast(ultraComboEditorColumnMergedCellStyle.Value, MergedCellStyle)
            Me.SelectedColumn.MergedCellStyle = currentValue
        End If

    End Sub

    Private Sub UltraComboEditorColumnMergedCellContentArea_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorColumnMergedCellContentArea.ValueChanged

        If Me.SelectedColumn IsNot Nothing Then
            Dim currentValue As MergedCellContentArea = DirectCast(ultraComboEditorColumnMergedCellContentArea.Value, MergedCellContentArea)
            Me.SelectedColumn.MergedCellContentArea = currentValue
        End If

    End Sub
    Private Sub UltraComboEditorColumnMergedCellEvaluationType_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorColumnMergedCellEvaluationType.ValueChanged

        If Me.SelectedColumn IsNot Nothing Then
            Dim currentValue As MergedCellEvaluationType = DirectCast(ultraComboEditorColumnMergedCellEvaluationType.Value, MergedCellEvaluationType)
            Me.SelectedColumn.MergedCellEvaluationType = currentValue
        End If

    End Sub

    ''' <summary>
    ''' Holds the current appearance picker; CreateAppearancePicker replaces it.
    ''' </summary>
    Private appearancePickerForm As frmAppearancePicker = Nothing

    Private Sub UltraButtonColumnMergedCellAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonColumnMergedCellAppearance.Click

        ' This runs before the null check, so the old picker is closed even when no column is
        ' selected.
        CreateAppearancePicker()

        If Me.SelectedColumn IsNot Nothing Then
            appearancePickerForm.ShowMe(Me.SelectedColumn.MergedCellAppearance, Me.SelectedColumn.Header.Caption & ": " & My.Resources.frmMergedCells_MergedCellAppearance)
        End If

    End Sub
    ''' <summary>
    ''' Reads the column object that LoadColumnsCombo stored as the selected item's DataValue.
    ''' </summary>
    Private ReadOnly Property SelectedColumn() As UltraGridColumn
        Get
            If ultraComboEditorColumn.SelectedItem Is Nothing Then Return Nothing
            Return DirectCast(ultraComboEditorColumn.SelectedItem.DataValue, UltraGridColumn)
        End Get
    End Property

    Private Sub UltraComboEditorColumn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorColumn.ValueChanged

        ' The per-column editors are usable only while a column is selected.
        Dim enabled As Boolean = Me.SelectedColumn IsNot Nothing

        Me.ultraComboEditorColumnMergedCellStyle.Enabled = enabled
        Me.ultraComboEditorColumnMergedCellContentArea.Enabled = enabled
        Me.ultraComboEditorColumnMergedCellEvaluationType.Enabled = enabled
        Me.ultraButtonColumnMergedCellAppearance.Enabled = enabled

        If Me.SelectedColumn IsNot Nothing Then

            ' Loading the column's current settings raises the editors' handlers, which write the
            ' same values back to this column.
            Me.ultraComboEditorColumnMergedCellStyle.Value = Me.SelectedColumn.MergedCellStyle
            Me.ultraComboEditorColumnMergedCellContentArea.Value = Me.SelectedColumn.MergedCellContentArea
            Me.ultraComboEditorColumnMergedCellEvaluationType.Value = Me.SelectedColumn.MergedCellEvaluationType

        Else

            ' With no column selected, the editors reset to enum value 0. Their handlers skip the
            ' write because SelectedColumn is Nothing.
            Me.ultraComboEditorColumnMergedCellStyle.Value = CType(0, MergedCellStyle)
            Me.ultraComboEditorColumnMergedCellContentArea.Value = CType(0, MergedCellContentArea)
            Me.ultraComboEditorColumnMergedCellEvaluationType.Value = CType(0, MergedCellEvaluationType)

        End If

    End Sub
End Class
End Namespace
