' Demonstrates grid column choosers on two grids bound to the same customers data. UltraGrid1 uses
' the built-in chooser dialog, which takes its style and band handling from two enum combos. A
' third combo lists the columns of every band so that each column's exclusion flag and chooser
' caption can be edited. UltraGrid2 cancels its built-in chooser and shows one reusable custom
' dialog instead, created on first need and recreated after disposal. When the user closes the
' form, it is only hidden so it can be shown again quickly.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
Public Class frmColumnChooser
    Implements ISamplesBase

    Dim appearancePickerForm As frmAppearancePicker = Nothing
    ''' <summary>
    ''' The dialog is created on first need and kept while it is not disposed, so the button and
    ''' UltraGrid2's chooser request share one window.
    ''' </summary>
    Dim customColumnChooserDialog As CustomColumnChooser = Nothing

#Region "ISamplesBase Functions"

    'The Following properties and methods are required for all samples
    Public Sub HideMe() Implements ISamplesBase.HideMe
        Hide()
    End Sub

    ''' <summary>
    ''' Shows the sample modelessly and sets the title button as the cancel button, so Escape clicks
    ''' it. It then centers the form on screen and allows maximizing. The owner is only replaced
    ''' when one is passed in.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
        If owner IsNot Nothing Then
            Me.Owner = owner
        End If

        Show()
        CancelButton = btnTitle
        CenterToScreen()
        MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmColumnChooser_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As Image
        Get
            ' The file path is joined from the shared graphics folder and a relative path, and the
            ' image is read from disk on each access.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\ColumnChooser.PNG")
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property
#End Region

    Private Sub FrmColumnChooser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UltraGrid1.Text = ""

        ' Creating Connection
        Dim clsDB As New clsADONWind

        ' Both grids get the same data source object, so they show the same customer rows.
        Dim customers As Object = clsDB.GetCustomers()
        UltraGrid1.DataSource = customers
        UltraGrid2.DataSource = customers
    End Sub

    Private Sub FrmColumnChooser_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' When the arguments carry a close reason other than UserClosing, the close goes ahead.
        ' Otherwise it is cancelled below and the form is only hidden.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Instead of closing the form, we simply hide it so it can be reshown 
        ' much faster next time the user clicks on the menu item.
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' Explicitly enable RowSelectors so user can right-click over the headers
        ' of the row selectors to display the column chooser.
        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        e.Layout.Override.RowSelectorHeaderStyle = RowSelectorHeaderStyle.ColumnChooserButton

        ' The combos are set to the chooser control's current values, so they start out matching
        ' it.
        LoadEnumCombo(ultraComboEditorStyle, GetType(ColumnChooserStyle))
        ultraComboEditorStyle.Value = ultraGridColumnChooser1.Style

        LoadEnumCombo(ultraComboEditorMultipleBandSupport, GetType(MultipleBandSupport))
        ultraComboEditorMultipleBandSupport.Value = ultraGridColumnChooser1.MultipleBandSupport

        ' The column list comes from UltraGrid1's layout, so the exclusion and caption editors act
        ' only on that grid's columns.
        LoadColumnsCombo(ultraComboEditorColumn, UltraGrid1.DisplayLayout)
    End Sub

    ''' <summary>
    ''' Adds each value of the given enum in the order Enum.GetValues returns them. The items hold
    ''' the enum values themselves, so the combo's Value can be cast straight back to the enum type.
    ''' </summary>
    Private Sub LoadEnumCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal enumType As System.Type)
        ultraCombo.Items.Clear()

        ' Get an enumerator for accessing the values in the selected enum.
        Dim enumerator As System.Collections.IEnumerator = System.Enum.GetValues(enumType).GetEnumerator()

        While enumerator.MoveNext()
            ' Get the current enum value, and add it to the combo.
            Dim value As System.Enum = CType(enumerator.Current, System.Enum)
            ultraCombo.Items.Add(value)
        End While
    End Sub

    ''' <summary>
    ''' Each item's data value is the column object itself, which SelectedColumn later casts back.
    ''' The display text joins the band key and the header caption, so a band keyed Customers with
    ''' caption City shows as "Customers - City". With no columns, nothing is selected and
    ''' SelectedColumn stays Nothing.
    ''' </summary>
    Private Sub LoadColumnsCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal layout As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        ultraCombo.Items.Clear()

        Dim enumerator As BandEnumerator = layout.Bands.GetEnumerator()
        While enumerator.MoveNext()

            Dim band As UltraGridBand = enumerator.Current
            Dim enumerator2 As ColumnEnumerator = band.Columns.GetEnumerator()
            While enumerator2.MoveNext()
                Dim column As UltraGridColumn = enumerator2.Current

                ' We want to display the column name along with the band name, 
                ' just in case there are multiple columns with the same name in 
                ' different bands.
                ultraCombo.Items.Add(column, column.Band.Key & " - " & column.Header.Caption)
            End While
        End While

        If ultraCombo.Items.Count > 0 Then
            ' By default, select the first column in the list.
            ultraCombo.SelectedIndex = 0
        End If
    End Sub

    Private Sub CreateAppearancePicker()
        ' Create a new AppearancePicker dialog.
        If Not appearancePickerForm Is Nothing Then
            appearancePickerForm.Close()
            appearancePickerForm.Dispose()
        End If
        appearancePickerForm = New frmAppearancePicker
    End Sub

    Private Sub UltraComboEditorStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorStyle.ValueChanged
        ' Casts the combo value straight to the enum, which relies on the combo holding only
        ' values added by LoadEnumCombo. This sets the on-form chooser; the popup dialog reads the
        ' combo separately when it opens.
        Dim style As ColumnChooserStyle = CType(ultraComboEditorStyle.Value, ColumnChooserStyle)
        ultraGridColumnChooser1.Style = style
    End Sub

    Private Sub UltraComboEditorMultipleBandSupport_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorMultipleBandSupport.ValueChanged
        Dim style As MultipleBandSupport = CType(ultraComboEditorMultipleBandSupport.Value, MultipleBandSupport)
        ultraGridColumnChooser1.MultipleBandSupport = style
    End Sub

    ''' <summary>
    ''' Returns Nothing when no item is selected; otherwise returns the column stored as the item's
    ''' data value.
    ''' </summary>
    Private ReadOnly Property SelectedColumn() As UltraGridColumn
        Get
            If ultraComboEditorColumn.SelectedItem Is Nothing Then
                Return Nothing
            End If
            Return CType(ultraComboEditorColumn.SelectedItem.DataValue, UltraGridColumn)
        End Get
    End Property

    Private Sub UltraComboEditorColumn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboEditorColumn.ValueChanged
        ' Enables the two editors only while a column is selected, then loads them from that
        ' column. Writing the editors can trigger their change handlers below, which store the
        ' shown values back on the same column.
        Dim isColumnSelected As Boolean = Not (SelectedColumn Is Nothing)

        ultraCheckEditorExcludeFromColumnChooser.Enabled = isColumnSelected
        ultraTextEditorColumnCaption.Enabled = isColumnSelected

        If Not (SelectedColumn Is Nothing) Then
            ' Only the True setting counts as excluded, so any other ExcludeFromColumnChooser
            ' value leaves the box unchecked.
            ultraCheckEditorExcludeFromColumnChooser.Checked = (ExcludeFromColumnChooser.[True] = SelectedColumn.ExcludeFromColumnChooser)

            Dim caption As String = SelectedColumn.ColumnChooserCaption
            If caption Is Nothing OrElse caption.Length = 0 Then
                ' When the column has no chooser caption of its own, the editor shows the header
                ' caption instead.
                caption = SelectedColumn.Header.Caption
            End If

            ultraTextEditorColumnCaption.Text = caption
        Else
            ultraCheckEditorExcludeFromColumnChooser.Checked = False
            ultraTextEditorColumnCaption.Text = String.Empty
        End If
    End Sub

    Private Sub UltraCheckEditorExcludeFromColumnChooser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCheckEditorExcludeFromColumnChooser.CheckedChanged
        Dim column As UltraGridColumn = SelectedColumn
        If Not (column Is Nothing) Then
            ' The two-state box maps only to True or False, so unchecking stores False explicitly
            ' rather than restoring an earlier setting.
            If ultraCheckEditorExcludeFromColumnChooser.Checked Then
                column.ExcludeFromColumnChooser = ExcludeFromColumnChooser.[True]
            Else
                column.ExcludeFromColumnChooser = ExcludeFromColumnChooser.[False]
            End If
        Else
            ' No column is selected, so there is nothing to update.
        End If
    End Sub

    Private Sub UltraTextEditorColumnCaption_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraTextEditorColumnCaption.ValueChanged
        Dim column As UltraGridColumn = SelectedColumn
        If Not (column Is Nothing) Then
            ' Empty text is stored as well. The load handler treats an empty caption as none and
            ' shows the header caption in its place.
            column.ColumnChooserCaption = ultraTextEditorColumnCaption.Text
        End If
    End Sub

    ''' <summary>
    ''' Runs before UltraGrid1's built-in chooser opens. It places the dialog at the mouse pointer
    ''' with a fixed 160 by 250 size, turns off look syncing with the source grid and sets a light
    ''' yellow background.
    ''' </summary>
    Private Sub UltraGrid1_BeforeColumnChooserDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeColumnChooserDisplayedEventArgs) Handles UltraGrid1.BeforeColumnChooserDisplayed

        Dim dlg As ColumnChooserDialog = e.Dialog
        dlg.DesktopLocation = System.Windows.Forms.Control.MousePosition
        dlg.Size = New System.Drawing.Size(160, 250)

        ' Now we can customize the column chooser grid.
        Dim ccg As UltraGridColumnChooser = dlg.ColumnChooserControl
        ccg.SyncLookWithSourceGrid = False
        ccg.DisplayLayout.Appearance.BackColor = System.Drawing.Color.LightYellow
        ' Style and band support are read from the combos each time the dialog opens, so combo
        ' changes reach it on its next appearance.
        ccg.Style = CType(CType(ultraComboEditorStyle.Value, System.Object), Infragistics.Win.UltraWinGrid.ColumnChooserStyle)
        ccg.MultipleBandSupport = CType(CType(ultraComboEditorMultipleBandSupport.Value, System.Object), Infragistics.Win.UltraWinGrid.MultipleBandSupport)
    End Sub
    Private Sub UltraButtonShowCustomColumnChooserDlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraButtonShowCustomColumnChooserDlg.Click
        ShowCustomColumnChooserDialog()
    End Sub

    ''' <summary>
    ''' Creates the dialog only when none exists or the previous one was disposed, for example by
    ''' closing it. The new dialog is bound to UltraGrid2 and owned by this form; otherwise the
    ''' existing instance is shown again.
    ''' </summary>
    Private Sub ShowCustomColumnChooserDialog()
        If customColumnChooserDialog Is Nothing OrElse customColumnChooserDialog.IsDisposed Then
            customColumnChooserDialog = New CustomColumnChooser
            customColumnChooserDialog.Owner = Me
            customColumnChooserDialog.Grid = UltraGrid2
        End If

        customColumnChooserDialog.Show()
    End Sub

    Private Sub UltraGrid2_BeforeColumnChooserDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeColumnChooserDisplayedEventArgs) Handles UltraGrid2.BeforeColumnChooserDisplayed
        ' Don't show the default column chooser. Instead show a custom one.
        e.Cancel = True

        ' The dialog must exist before its band and style are set, so it is shown first. The band
        ' is copied from the chooser control of the cancelled built-in dialog.
        ShowCustomColumnChooserDialog()
        customColumnChooserDialog.CurrentBand = e.Dialog.ColumnChooserControl.CurrentBand
        customColumnChooserDialog.ColumnChooserControl.Style = Infragistics.Win.UltraWinGrid.ColumnChooserStyle.AllColumnsWithCheckBoxes
    End Sub

    ''' <summary>
    ''' Uses the same row selector setup as UltraGrid1 but skips the combo loading, since those
    ''' combos act only on UltraGrid1 and the on-form chooser.
    ''' </summary>
    Private Sub UltraGrid2_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        ' Explicitly enable RowSelectors so user can right-click on the headers of the
        ' row selectors to display the column chooser.
        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        e.Layout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
    End Sub
End Class
End Namespace
