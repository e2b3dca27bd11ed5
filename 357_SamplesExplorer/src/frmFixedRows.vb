Imports Infragistics.Win.UltraWinGrid
Namespace SamplesExplorer
#Region "frmFixedRows (Form)"
'
' This form demonstrates the use of:
'
' 1. UltraGrid.DisplayLayout.Override
'
' Note:
'
' ***** IMPORTANT ***********************************************************
' Instantiating an Appearance object for every row or cell in an Ultragrid
' has a significant negative impact on performance. 
' Creating many appearance objects (multiples of 1000) may cause problems.
'
' Setting a property on an Appearance object that is being used by more then 
' one object causes that appearance object to be cloned and assigned to all 
' of the objects that are using it before the property is set.
'
' Therefore, if you only change the property of one Appearance object, 
' you are only instantiating one object.
' **************************************************************************
'
Partial Public Class frmFixedRows
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

    ''' <summary>
    ''' Holds at most one picker; CreateAppearancePicker replaces it on each appearance button
    ''' click.
    ''' </summary>
    Private appearancePickerForm As frmAppearancePicker = Nothing

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' A null owner leaves Owner unchanged. CancelButton makes Escape click btnTitle.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If

        ' now show myself
        Me.Show()
        Me.CancelButton = Me.btnTitle
        Me.CenterToParent()
        Me.MaximizeBox = True
    End Sub


    ReadOnly Property Description() As String
        Get
            Return My.Resources.frmFixedRows_Description
        End Get
    End Property

    Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Each read loads a new Image from disk, and the file stays locked until the caller
            ' disposes that image.
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\FixedRows.PNG")
        End Get
    End Property

    ReadOnly Property SampleName() As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property

    ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    ''' <summary>
    ''' Load fires only on the first Show, because closing merely hides the form. Assigning
    ''' DataSource raises InitializeLayout, which pins rows and fills the combos.
    ''' </summary>
    Private Sub FrmFixedRows_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objAdonwind As New clsADONWind
        Me.UltraGrid1.Text = ""
        Me.UltraGrid1.DataSource = objAdonwind.GetCustomers
    End Sub

    Private Sub FrmFixedRows_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' make the form invisible instead of closing it
        ' this will cause the form to open much quicker after the FirstLoad..
        e.Cancel = True
        Me.Visible = False
    End Sub

#Region "Initialize Layout event sets up rows and columns"

    ''' <summary>
    ''' Layout settings are applied first and the option controls are synced from them afterwards,
    ''' so the controls start out showing what the grid actually uses.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' Set the fixed row style to 'rows pinned to the top even when scrolling
        e.Layout.Override.FixedRowStyle = FixedRowStyle.Top

        e.Layout.Override.FixedRowIndicator = FixedRowIndicator.Button

        ' Set the fixed row sort order to sort fixed rows independantly
        e.Layout.Override.FixedRowSortOrder = FixedRowSortOrder.Sorted

        ' Fixed row appearance
        e.Layout.Override.FixedRowAppearance.BackColor = Color.LightYellow

        ' SpecialRowSeparator
        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.FixedRows

        ' SpecialRowSeparatorAppearance
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)

        ' set the height of the row separator
        e.Layout.Override.SpecialRowSeparatorHeight = 6

        ' BorderStyleSpecialRowSeparator
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft

        ' Set the specific row limit to 4
        e.Layout.Override.FixedRowsLimit = 4

        ' Make the first two rows fixed
        e.Layout.Rows.FixedRows.Add(e.Layout.Rows(0))
        ' Indexing Rows(0) and Rows(1) requires the customer source to yield at least two rows;
        ' with fewer, this throws. Two pinned rows stay within the FixedRowsLimit of 4 set above.
        e.Layout.Rows.FixedRows.Add(e.Layout.Rows(1))

        ' The SingleBand checkbox is synced from this value at the end of the handler.
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand

        ' put the CustomerID column up front as the first column
        e.Layout.Bands(0).Columns("CustomerID").Header.VisiblePosition = 0

        ' ******** OVERRIDE FIXED ROW PROPERTIES CONTROLS BELOW **********************
        ' Load the FixedRowStyle combo with all the FixedRowStyle values
        LoadEnumCombo(Me.ultraComboEditorOverrideFixedRowStyle, GetType(FixedRowStyle))

        ' Load the FixedRowIndicator combo with all the FixedRowIndicator values
        LoadEnumCombo(Me.ultraComboEditorOverrideFixedRowIndicator, GetType(FixedRowIndicator))

        ' Load the FixedRowSortOrder combo with all the FixedRowSortOrder values
        LoadEnumCombo(Me.ultraComboEditorOverrideFixedRowSortOrder, GetType(FixedRowSortOrder))

        ' Select the FixedRowStyle value that is currently assigned to the FixedRowStyle property
        Me.ultraComboEditorOverrideFixedRowStyle.Value = e.Layout.Override.FixedRowStyle

        ' Select the FixedRowIndicator value that is currently assigned to the FixedRowIndicator property
        Me.ultraComboEditorOverrideFixedRowIndicator.Value = e.Layout.Override.FixedRowIndicator

        ' Select the FixedRowSortOrder value that is currently assigned to the FixedRowSortOrder property
        Me.ultraComboEditorOverrideFixedRowSortOrder.Value = e.Layout.Override.FixedRowSortOrder

        ' Set FixedRowsLimit to the value that is currently assigned to the FixedRowsLimit property
        Me.ultraNumericEditorFixedRowsLimit.Value = e.Layout.Override.FixedRowsLimit

        ' Set the CheckState for SingleBand to the current ViewStyle property
        Me.ultraCheckEditorSingleBand.CheckedValue = (e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand)

        ' Set the separator checkbox
        ' Note: To determine if the FixedRows separator is enabled,
        ' you must do a bitwise check on the SpecialRowSeparator property
        Me.ultraCheckEditorSeparator.CheckedValue = ((SpecialRowSeparator.FixedRows And e.Layout.Override.SpecialRowSeparator) <> 0)
    End Sub
#End Region

#Region "Helper methods to load Enum information into combos"


    ''' <summary>
    ''' Items are cleared first so a repeated InitializeLayout does not duplicate entries. Each item
    ''' is a boxed value of enumType, which the ValueChanged handlers unbox with DirectCast.
    ''' </summary>
    Private Sub LoadEnumCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal enumType As Type)
        ultraCombo.Items.Clear()
        For Each value As [Enum] In [Enum].GetValues(enumType)
            ultraCombo.Items.Add(value)
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Closes and disposes any picker left from an earlier click so only one stays open, then
    ''' creates a new one for the next appearance.
    ''' </summary>
    Private Sub CreateAppearancePicker()
        If Not (appearancePickerForm Is Nothing) Then
            appearancePickerForm.Close()
            appearancePickerForm.Dispose()
        End If
        appearancePickerForm = New frmAppearancePicker
    End Sub

    ''' <summary>
    ''' Assigning the combo's Value in InitializeLayout also raises this handler, which writes the
    ''' same style back to the grid.
    ''' </summary>
    Private Sub UltraComboEditorOverrideFixedRowStyle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraComboEditorOverrideFixedRowStyle.ValueChanged
        Dim rowStyle As FixedRowStyle = DirectCast(Me.ultraComboEditorOverrideFixedRowStyle.Value, FixedRowStyle)
        Me.UltraGrid1.DisplayLayout.Override.FixedRowStyle = rowStyle
    End Sub

    Private Sub UltraComboEditorOverrideFixedRowIndicator_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraComboEditorOverrideFixedRowIndicator.ValueChanged
        Dim rowIndicator As FixedRowIndicator = DirectCast(Me.ultraComboEditorOverrideFixedRowIndicator.Value, FixedRowIndicator)
        Me.UltraGrid1.DisplayLayout.Override.FixedRowIndicator = rowIndicator
    End Sub

    Private Sub UltraComboEditorOverrideFixedRowSortOrder_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraComboEditorOverrideFixedRowSortOrder.ValueChanged
        Dim sortOrder As FixedRowSortOrder = DirectCast(Me.ultraComboEditorOverrideFixedRowSortOrder.Value, FixedRowSortOrder)
        Me.UltraGrid1.DisplayLayout.Override.FixedRowSortOrder = sortOrder
    End Sub

    ''' <summary>
    ''' Writing -1 back to the editor in the Catch raises ValueChanged again. -1 converts cleanly,
    ''' so that second pass ends the cycle. The editor accepts -1 to 40.
    ''' </summary>
    Private Sub UltraNumericEditorFixedRowsLimit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraNumericEditorFixedRowsLimit.ValueChanged
        Dim value As Object = Me.ultraNumericEditorFixedRowsLimit.Value
        Dim fixedRowsLimit As Integer
        Try
            ' A Double value is rounded, with midpoints going to the even integer, e.g. 2.5 gives
            ' 2.
            fixedRowsLimit = Convert.ToInt32(value)
        Catch
            fixedRowsLimit = -1
            Me.ultraNumericEditorFixedRowsLimit.Value = fixedRowsLimit
        End Try
        Me.UltraGrid1.DisplayLayout.Override.FixedRowsLimit = fixedRowsLimit
    End Sub

    Private Sub UltraButtonOverrideFixedRowAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraButtonOverrideFixedRowAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FixedRowAppearance, My.Resources.frmFixedRows_FixedRowAppearance)
    End Sub

    Private Sub UltraButtonOverrideFixedRowCellAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraButtonOverrideFixedRowCellAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FixedRowCellAppearance, My.Resources.frmFixedRows_FixedRowCellAppearance)
    End Sub

    Private Sub UltraButtonOverrideFixedRowSelectorAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraButtonOverrideFixedRowSelectorAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.FixedRowSelectorAppearance, My.Resources.frmFixedRows_FixedRowSelectorAppearance)
    End Sub

    Private Sub UltraButtonSeparatorAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraButtonSeparatorAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparatorAppearance, My.Resources.frmFixedRows_SpecialRowSeparatorAppearance)
    End Sub

    ''' <summary>
    ''' Unchecked switches to MultiBand, so any child bands display nested under their parent rows.
    ''' </summary>
    Private Sub UltraCheckEditorSingleBand_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSingleBand.CheckedChanged
        If Me.ultraCheckEditorSingleBand.Checked Then
            Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Else
            Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand
        End If
    End Sub

    ''' <summary>
    ''' Assigning replaces the whole flag value: checked leaves only FixedRows, and unchecked clears
    ''' every separator flag.
    ''' </summary>
    Private Sub UltraCheckEditorSeparator_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCheckEditorSeparator.CheckedChanged
        If Me.ultraCheckEditorSeparator.Checked Then
            Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparator = SpecialRowSeparator.FixedRows
        Else
            Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparator = SpecialRowSeparator.None
        End If
    End Sub

    ''' <summary>
    ''' The same cycle applies as for the rows-limit editor: the Catch writes -1, which runs this
    ''' handler once more and converts cleanly. The editor accepts -1 to 500.
    ''' </summary>
    Private Sub UltraNumericEditorSeparatorHeight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraNumericEditorSeparatorHeight.ValueChanged
        Dim value As Object = Me.ultraNumericEditorSeparatorHeight.Value
        Dim separatorHeight As Integer
        Try
            separatorHeight = Convert.ToInt32(value)
        Catch
            separatorHeight = -1
            Me.ultraNumericEditorSeparatorHeight.Value = separatorHeight
        End Try
        Me.UltraGrid1.DisplayLayout.Override.SpecialRowSeparatorHeight = separatorHeight
    End Sub

End Class
#End Region

'
'   Version 8.2 Features:
'

'
'   UltraGrid changes:
'    New properties:
'        Override
'            FixedRowSortOrder
'            FixedRowStyle
'            FixedRowsLimit
'            FixedRowAppearance
'            FixedRowCellAppearance
'            FixedRowSelectorAppearance

'            SpecialRowSeparator
'            SpecialRowSeparatorAppearance
'            SpecialRowSeparatorHeight
'            BorderStyleSpecialRowSeparator

'        Rows
'            FixedRows
'
End Namespace
