' Demonstrates a grid's empty-row feature. On load the grid is bound to a generated sample data
' source, and InitializeLayout turns empty rows on, gives them a no-entry cursor and copies those
' settings into the check box and style combo. The check box and combo then write straight back to
' the grid's EmptyRowSettings, while each appearance button opens a fresh picker on one of the
' empty-row appearance objects. A user close only hides the form, so ShowMe can show it again with
' its state kept.
#Region " Imports "

Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

#End Region

Namespace SamplesExplorer
Partial Public Class frmEmptyRows
    Implements ISamplesBase

#Region " Hide Me "

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

#End Region ' Hide Me

#Region " Show Me "

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        ' A Nothing owner leaves any earlier Owner in place.
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If

        Me.Show()
        ' Pressing Esc now clicks btnTitle.
        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub

#End Region ' Show Me

#Region "Additional Constants"

    ''' <summary>
    ''' Holds at most one picker; it stays Nothing until the first appearance button is clicked and
    ''' is replaced on every later click.
    ''' </summary>
    Private appearancePickerForm As frmAppearancePicker = Nothing

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmEmptyRows_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As Image
        Get
            ' Reads the file on every get, returning a new Image each time, and throws if the
            ' preview file is missing.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\EmptyRows.PNG")
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

#End Region 'Additional Constants


#Region " Load / Closing "

    Private Sub FrmEmptyRows_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UltraGrid1.Text = ""
        Dim ds As Infragistics.Win.UltraWinDataSource.UltraDataSource = Utilities.CreateSampleDataSource(2, New Integer() {10, 10}, New Integer() {5, 5})

        UltraGrid1.SetDataBinding(ds, Nothing)
    End Sub

    Private Sub FrmEmptyRows_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only user-initiated closes are turned into a hide; for example an application exit or
        ' Windows shutdown returns here and lets the form close. Args that are not
        ' FormClosingEventArgs fall through and are cancelled too.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Visible = False
    End Sub

#End Region ' Load / Closing

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        e.Layout.EmptyRowSettings.ShowEmptyRows = True
        e.Layout.EmptyRowSettings.RowAlternateAppearance.Cursor = System.Windows.Forms.Cursors.No
        e.Layout.EmptyRowSettings.RowAppearance.Cursor = System.Windows.Forms.Cursors.No
        e.Layout.EmptyRowSettings.CellAppearance.Cursor = System.Windows.Forms.Cursors.No
        e.Layout.EmptyRowSettings.Style = UltraWinGrid.EmptyRowStyle.HideRowSelector
        ' Setting Checked raises CheckedChanged, which writes the same value back to the grid, so
        ' the sync is harmless.
        Me.ultraCheckEditorShowEmptyRows.Checked = e.Layout.EmptyRowSettings.ShowEmptyRows

        ' The combo must be filled before Value is set, or the style would have no matching item
        ' to select.
        LoadEnumCombo(ultraComboEditorStyle, GetType(UltraWinGrid.EmptyRowStyle))
        ' This also raises ValueChanged, which reapplies HideRowSelector to the layout.
        ultraComboEditorStyle.Value = e.Layout.EmptyRowSettings.Style
    End Sub

    Private Sub LoadEnumCombo(ByVal ultraCombo As UltraComboEditor, ByVal enumType As Type)
        ultraCombo.Items.Clear()

        ' GetValues yields every member of the enum in order of its underlying value, boxed as
        ' [Enum], so the combo's Value is the enum itself and casts back directly.
        For Each enumValue As [Enum] In [Enum].GetValues(enumType)
            ultraCombo.Items.Add(enumValue)
        Next enumValue
    End Sub

#Region " CreateAppearancePicker "

    Private Sub CreateAppearancePicker()

        ' Closing and disposing the old picker first keeps a second click from leaving an orphaned
        ' window open.
        If Not (appearancePickerForm Is Nothing) Then
            appearancePickerForm.Close()
            appearancePickerForm.Dispose()
        End If
        appearancePickerForm = New frmAppearancePicker
    End Sub

#End Region ' CreateAppearancePicker

    Private Sub UltraComboEditorStyle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraComboEditorStyle.ValueChanged
        ' The combo only holds EmptyRowStyle values from LoadEnumCombo, so the cast matches the
        ' selected item.
        Dim style As EmptyRowStyle = CType(ultraComboEditorStyle.Value, EmptyRowStyle)
        Me.UltraGrid1.DisplayLayout.EmptyRowSettings.Style = style
    End Sub

    Private Sub UltraCheckEditorShowEmptyRows_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorShowEmptyRows.CheckedChanged
        Me.UltraGrid1.DisplayLayout.EmptyRowSettings.ShowEmptyRows = Me.ultraCheckEditorShowEmptyRows.Checked
    End Sub

    Private Sub UltraButtonEmptyAreaAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonEmptyAreaAppearance.Click
        CreateAppearancePicker()
        ' The picker is handed the grid's own appearance object and a resource caption. Each of
        ' the four handlers below follows the same pattern with a different appearance.
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.EmptyRowSettings.EmptyAreaAppearance, My.Resources.frmEmptyRows_AreaAppearance)
    End Sub

    Private Sub UltraButtonCellAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonCellAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.EmptyRowSettings.CellAppearance, My.Resources.frmEmptyRows_RowCellAppearance)
    End Sub

    Private Sub UltraButtonRowAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonRowAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.EmptyRowSettings.RowAppearance, My.Resources.frmEmptyRows_RowAppearance)
    End Sub

    Private Sub UltraButtonRowSelectorAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonRowSelectorAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.EmptyRowSettings.RowSelectorAppearance, My.Resources.frmEmptyRows_RowSelectorAppearance)
    End Sub

    Private Sub ultraButtonAlternateRowApearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonAlternateRowApearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.EmptyRowSettings.RowAlternateAppearance, My.Resources.frmEmptyRows_AltRowAppearance)
    End Sub

End Class
End Namespace
