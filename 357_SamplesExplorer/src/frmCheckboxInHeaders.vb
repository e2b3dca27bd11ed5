' A sample form that shows check boxes in UltraGrid column headers and lets the user change their
' alignment, synchronization and visibility. The constructor fills three option lists,
' InitializeForm copies the grid's current header settings into them, and the ValueChanged
' handlers write choices back to the grid's Override. ultraGrid1_PropertyChanged keeps the options
' in step when the grid changes on its own. The Check All and Uncheck All buttons both go through
' SetGlobalCheckState, which handles parent columns directly and child columns according to their
' resolved synchronization. A nested data filter stores the "String" column's tri-state check
' values as "Y", "N" or "?" text, and InitializeRow copies that stored text into read-only columns
' so it can be seen.
Option Explicit On

Namespace SamplesExplorer
Public Class frmCheckboxInHeaders
    Implements ISamplesBase


#Region "ISamplesBase Implementation"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Hide()
    End Sub

    ''' <summary>
    ''' Reinitializes the option lists from the grid on every call. Load fires only the first time a
    ''' form is shown, so a hidden form shown again would otherwise keep stale option values.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        Me.InitializeForm()

        If Not owner Is Nothing Then
            Me.Owner = owner
        End If
        MyBase.show()
        ' With btnTitle as the cancel button, pressing Escape clicks btnTitle.
        CancelButton = Me.btnTitle

        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As [String]
        Get
            Return lblDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName() As [String]
        Get
            Return btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' The image is loaded from disk on every read, so the preview file must exist under
            ' the graphics path or Image.FromFile throws.
            Dim result As System.Drawing.Image = System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\CheckBoxInHeaders.png")
            Return result
        End Get
    End Property

#End Region


#Region "class implementation"

    ''' <summary>
    ''' Each list item pairs a grid enum value with its display text, so the option's Value is the
    ''' enum itself. The ValueChanged handlers rely on this when they DirectCast Value straight to
    ''' the enum type.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Populate the header check box alignment.
        optCheckBoxAlignment.Items.AddRange(New Infragistics.Win.ValueListItem() _
            {New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxAlignment.Default, "Default"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxAlignment.Center, "Center"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxAlignment.Left, "Left"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxAlignment.Right, "Right"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxAlignment.Top, "Top")})

        'Populate the header check box synchronization.
        optCheckBoxSynchronization.Items.AddRange(New Infragistics.Win.ValueListItem() _
            {New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.Default, "Default"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.Band, "Band"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.None, "None"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.RowsCollection, "RowsCollection")})

        'Polulate the header check box visiblity.
        optCheckBoxVisiblity.Items.AddRange(New Infragistics.Win.ValueListItem() _
            {New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Always, "Always"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.WhenUsingCheckEditor, "WhenUsingCheckEditor"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Default, "Default"), _
            New Infragistics.Win.ValueListItem(Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Never, "Never")})
    End Sub 'New

    ''' <summary>
    ''' Only alignment and synchronization are read back here. The visibility option depends on
    ''' ultraGrid1_PropertyChanged to pick up the WhenUsingCheckEditor value set below.
    ''' </summary>
    Private Sub InitializeForm() Handles MyBase.Load
        Me.optCheckBoxAlignment.Value = Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxAlignment
        Me.optCheckBoxSynchronization.Value = Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxSynchronization

        Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.WhenUsingCheckEditor

    End Sub

    ''' <summary>
    ''' Root-band columns always take the root Rows collection. Child columns need more care,
    ''' because the rows collection a header state belongs to depends on how each child column
    ''' resolves its synchronization.
    ''' </summary>
    Private Sub SetGlobalCheckState(ByVal check As Boolean)

        Dim band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.ultraGrid1.DisplayLayout.Bands(0)

        band0.Columns("Bool").SetHeaderCheckedState(Me.ultraGrid1.Rows, check)
        band0.Columns("String").SetHeaderCheckedState(Me.ultraGrid1.Rows, check)


        Dim band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.ultraGrid1.DisplayLayout.Bands(1)
        Dim colChildBool As Infragistics.Win.UltraWinGrid.UltraGridColumn = band1.Columns("Child Bool")
        Dim colChildString As Infragistics.Win.UltraWinGrid.UltraGridColumn = band1.Columns("Child String")

        ' With RowsCollection, each parent row's child rows have their own header state, so the
        ' loop sets them one by one. For example, three root rows give three calls for this
        ' column, one per child rows collection. With Band, passing Nothing sets the band-wide
        ' state. Any other resolved value matches neither case and leaves the child column
        ' unchanged.
        Select Case colChildBool.Header.CheckBoxSynchronizationResolved

            Case Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.RowsCollection

                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim rows As Infragistics.Win.UltraWinGrid.RowEnumerator = Me.ultraGrid1.Rows.GetEnumerator
                Dim rowsCollection As Infragistics.Win.UltraWinGrid.RowsCollection

                While rows.MoveNext

                    row = rows.Current
                    ' Takes the first child band of each root row, which here is band 1, the band
                    ' that owns colChildBool.
                    rowsCollection = row.ChildBands(0).Rows
                    colChildBool.SetHeaderCheckedState(rowsCollection, check)

                End While

            Case Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.Band
                colChildBool.SetHeaderCheckedState(Nothing, check)

        End Select

        ' Same resolution as above, checked separately because each column can resolve its
        ' synchronization on its own.
        Select Case colChildString.Header.CheckBoxSynchronizationResolved

            Case Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.RowsCollection

                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim rows As Infragistics.Win.UltraWinGrid.RowEnumerator = Me.ultraGrid1.Rows.GetEnumerator
                Dim rowsCollection As Infragistics.Win.UltraWinGrid.RowsCollection

                While rows.MoveNext

                    row = rows.Current
                    rowsCollection = row.ChildBands(0).Rows
                    colChildString.SetHeaderCheckedState(rowsCollection, check)

                End While

            Case Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization.Band
                colChildString.SetHeaderCheckedState(Nothing, check)

        End Select

    End Sub

    Private Sub btnCheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckAll.Click
        Me.SetGlobalCheckState(True)
    End Sub

    Private Sub btnUncheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUncheckAll.Click
        Me.SetGlobalCheckState(False)
    End Sub

    Private Sub chkFixedHeaders_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFixedHeaders.CheckedChanged

        ' Unchecking resets the placement rather than choosing a value, so the grid goes back to
        ' its default header placement.
        If Me.chkFixedHeaders.Checked Then
            Me.ultraGrid1.DisplayLayout.Override.HeaderPlacement = Infragistics.Win.UltraWinGrid.HeaderPlacement.FixedOnTop
        Else
            Me.ultraGrid1.DisplayLayout.Override.ResetHeaderPlacement()
        End If

    End Sub

    Private Sub chkShowHeaderCaptions_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowHeaderCaptions.CheckedChanged

        Dim checked As Boolean = Me.chkShowHeaderCaptions.Checked

        ' Walks every column in every band, including the added "Actual String Value" columns.
        ' ResetCaption restores the default caption, while an empty caption leaves only the header
        ' check box showing.
        Dim be As Infragistics.Win.UltraWinGrid.BandEnumerator = Me.ultraGrid1.DisplayLayout.Bands.GetEnumerator()

        While be.MoveNext()

            Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = be.Current

            Dim ce As Infragistics.Win.UltraWinGrid.ColumnEnumerator = band.Columns.GetEnumerator()

            While ce.MoveNext()

                Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn = ce.Current

                If checked Then
                    col.Header.ResetCaption()
                Else
                    col.Header.Caption = String.Empty
                End If
            End While
        End While

    End Sub

    Private Sub frmCheckboxInHeaders_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Only a user close is cancelled. Closes for any other reason go ahead and dispose the
        ' form.
        If e.CloseReason = CloseReason.UserClosing Then
            'We don't want to destroy the form, simply cancel the closing and hide the form.
            e.Cancel = True
            Me.Visible = False
        End If

    End Sub

    Private Sub optCheckBoxAlignment_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCheckBoxAlignment.ValueChanged
        Dim val As Infragistics.Win.UltraWinGrid.HeaderCheckBoxAlignment = DirectCast(Me.optCheckBoxAlignment.Value, Infragistics.Win.UltraWinGrid.HeaderCheckBoxAlignment)

        ' Writing the Override also triggers ultraGrid1_PropertyChanged, which sets this option to
        ' the same value.
        Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxAlignment = val
    End Sub

    Private Sub optCheckBoxSynchronization_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCheckBoxSynchronization.ValueChanged
        Dim val As Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization = DirectCast(Me.optCheckBoxSynchronization.Value, Infragistics.Win.UltraWinGrid.HeaderCheckBoxSynchronization)

        Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxSynchronization = val
    End Sub

    Private Sub optCheckBoxVisiblity_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCheckBoxVisiblity.ValueChanged
        Dim val As Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility = DirectCast(Me.optCheckBoxVisiblity.Value, Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility)

        Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxVisibility = val

    End Sub

    ''' <summary>
    ''' Both string columns become tri-state check boxes. Only the root "String" column gets the
    ''' data filter, so its check states are stored as "Y"/"N"/"?" text.
    ''' </summary>
    Private Sub ultraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout
        Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn

        column = e.Layout.Bands(0).Columns("String")
        column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.TriStateCheckBox
        column.Editor.DataFilter = New CheckEditorStringDataFilter()

        column = e.Layout.Bands(1).Columns("Child String")
        column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.TriStateCheckBox

        ' An unbound, read-only, grey column in each band shows the raw value behind the string
        ' check box. Its header check box is hidden so that header checking only drives the real
        ' check columns.
        column = e.Layout.Bands(0).Columns.Add("Actual String Value")
        column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        column.CellAppearance.BackColor = Color.LightGray
        column.Header.CheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Never

        column = e.Layout.Bands(1).Columns.Add("Actual String Value")
        column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        column.CellAppearance.BackColor = Color.LightGray
        column.Header.CheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.Never
    End Sub

    Private Sub ultraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ultraGrid1.InitializeRow
        Dim checkString As String

        ' Rows in band 0 read "String", and rows in any other band read "Child String". This
        ' matches the two bands set up in InitializeLayout.
        If e.Row.Band.Index = 0 Then
            checkString = e.Row.Cells("String").Value.ToString
        Else
            checkString = e.Row.Cells("Child String").Value.ToString
        End If

        ' The cell value is the owner's stored value, not the editor's CheckState, so a checked
        ' root cell shows "Y" here.
        e.Row.Cells("Actual String Value").Value = checkString

    End Sub

    Private Sub ultraGrid1_PropertyChanged(sender As Object, e As Infragistics.Win.PropertyChangedEventArgs) Handles ultraGrid1.PropertyChanged
        ' FindPropId searches the change notification for the given property id. Each branch
        ' returns after its first match, so one notification updates at most one option.
        Dim info As Infragistics.Shared.PropChangeInfo = e.ChangeInfo.FindPropId(Infragistics.Win.UltraWinGrid.PropertyIds.HeaderCheckBoxAlignment)

        If Not info Is Nothing Then
            Me.optCheckBoxAlignment.Value = Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxAlignment
            Return
        End If

        info = e.ChangeInfo.FindPropId(Infragistics.Win.UltraWinGrid.PropertyIds.HeaderCheckBoxSynchronization)

        If Not info Is Nothing Then
            Me.optCheckBoxSynchronization.Value = Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxSynchronization
            Return
        End If

        info = e.ChangeInfo.FindPropId(Infragistics.Win.UltraWinGrid.PropertyIds.HeaderCheckBoxVisibility)

        If Not info Is Nothing Then
            Me.optCheckBoxVisiblity.Value = Me.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxVisibility
            Return
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Converts between the check editor's CheckState and the text stored in the cell.
    ''' EditorToOwner maps editor states to "Y", "N" or "?", and OwnerToEditor maps that text back
    ''' to a state. Ticking a cell stores "Y", and a stored "N" displays as unchecked.
    ''' </summary>
    Private Class CheckEditorStringDataFilter
        Implements Infragistics.Win.IEditorDataFilter

        Private Function Convert(args As Infragistics.Win.EditorDataFilterConvertArgs) As Object Implements Infragistics.Win.IEditorDataFilter.Convert
            If args.Direction = Infragistics.Win.ConversionDirection.EditorToOwner Then

                args.Handled = True
                ' A value outside the three CheckState members matches no case, so it falls
                ' through to the final Return with Handled already set.
                Select Case DirectCast(args.Value, Windows.Forms.CheckState)
                    Case Windows.Forms.CheckState.Checked
                        Return "Y"

                    Case Windows.Forms.CheckState.Unchecked
                        Return "N"

                    Case Windows.Forms.CheckState.Indeterminate
                        Return "?"
                End Select

            ElseIf args.Direction = Infragistics.Win.ConversionDirection.OwnerToEditor Then

                args.Handled = True
                ' Only exact "Y" and "N" map to a definite state. "?", empty text and any other
                ' string all show as Indeterminate.
                If args.Value.ToString() = "Y" Then
                    Return Windows.Forms.CheckState.Checked
                ElseIf args.Value.ToString() = "N" Then
                    Return Windows.Forms.CheckState.Unchecked
                Else
                    Return Windows.Forms.CheckState.Indeterminate

                End If
            End If

            ' Reached for any other conversion direction. In that case Handled is left unset and
            ' the value passes through unchanged.
            Return args.Value
        End Function

    End Class 'CheckEditorStringDataFilter


End Class 'frmCheckboxInHeaders
End Namespace
