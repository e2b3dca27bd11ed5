' A sample window that shows fixed (frozen) column headers in a three-band hierarchical grid bound
' to invoice data. On load the grid is bound, and its InitializeLayout handler turns fixed headers
' on, fixes the key columns of each band, applies yellow and blue appearances, fills the two combo
' boxes and syncs the checkbox and colour picker to the layout. After that, each control's change
' event writes its value straight back into UltraGrid1.DisplayLayout. A close by the user only
' hides the window, so the host can show it again through ShowMe.
Imports System.ComponentModel

Namespace SamplesExplorer
Public Class frmFixedHeaders
    Implements ISamplesBase

    ''' <summary>
    ''' Holds at most one picker at a time, because CreateAppearancePicker closes and disposes any
    ''' earlier one before making a new one.
    ''' </summary>
    Private appearancePickerForm As frmAppearancePicker = Nothing

    Public Sub New()
        ' This call is required by the Windows Form Designer
        InitializeComponent()
    End Sub

#Region "ISamplesBase Interface"
    ''' <summary>
    ''' The owner is set only when one is given, and the form is shown before it is centred. Once
    ''' CancelButton is set, pressing Escape activates btnTitle.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
        If Not (owner Is Nothing) Then
            Me.Owner = owner
        End If

        Me.Show()

        Me.CancelButton = btnTitle
        Me.CenterToParent()

        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return lblDescription.Text
        End Get
    End Property

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public ReadOnly Property PreviewPicture() As Image
        Get
            ' Each read loads a new Image from disk, so a missing preview file makes
            ' Image.FromFile throw.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\FixedHeaders.png")
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property
#End Region

#Region "Form Events"

    Private Sub FrmFixedHeaders_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UltraGrid1.Text = ""
        ' Binding the data makes the grid build its layout. The InitializeLayout handler indexes
        ' Bands(0) to Bands(2) and looks columns up by key, so this data must supply those bands
        ' and columns.
        UltraGrid1.DataSource = New InvoiceData("").Customers_Invoice_Detail

    End Sub

    Private Sub FrmFixedHeaders_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ' Only a user close is cancelled and turned into a hide, and other close reasons pass
        ' through. If the arguments are a plain CancelEventArgs, there is no reason to check and
        ' the close is always cancelled.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Visible = False
    End Sub
#End Region

#Region "Private helper methods"

    ''' <summary>
    ''' The items are enum values, so the SelectedIndexChanged handler can cast SelectedItem
    ''' straight back. Selecting Items(0) raises that handler, which applies Default to the grid.
    ''' </summary>
    Private Sub FillFixedHeaderIndicatorCombo()
        comboBoxFixedHeaderIndicator.Items.Clear()

        comboBoxFixedHeaderIndicator.Items.Add(Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Default)
        comboBoxFixedHeaderIndicator.Items.Add(Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button)
        comboBoxFixedHeaderIndicator.Items.Add(Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.InSwapDropDown)
        comboBoxFixedHeaderIndicator.Items.Add(Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None)

        ' Set the indicators back to initial value
        comboBoxFixedHeaderIndicator.SelectedItem = comboBoxFixedHeaderIndicator.Items(0)
    End Sub

    Private Sub FillViewStyleCombo()
        comboBoxViewStyle.Items.Clear()

        comboBoxViewStyle.Items.Add(Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical)
        comboBoxViewStyle.Items.Add(Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal)
        comboBoxViewStyle.Items.Add(Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy)

        ' Selecting Vertical raises ComboBoxViewStyle_SelectedIndexChanged, which assigns it to
        ' the grid's ViewStyleBand.
        comboBoxViewStyle.SelectedItem = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical
    End Sub

    ''' <summary>
    ''' This can run each time the grid rebuilds its layout, which is why both Fill methods clear
    ''' their combo first instead of adding duplicates.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        ' set UseFixedHeaders to true
        e.Layout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Deferred
        ' Header.Fixed on the columns below only takes effect while UseFixedHeaders is True, and
        ' the checkbox toggles that later.
        e.Layout.UseFixedHeaders = True

        ' Fix the key column headers of each band
        e.Layout.Bands(0).Columns("CustomerID").Header.Fixed = True
        ' Child bands fix their parent's key column as well as their own, so the linking columns
        ' stay in view on horizontal scroll.
        e.Layout.Bands(1).Columns("CustomerID").Header.Fixed = True
        e.Layout.Bands(1).Columns("InvoiceID").Header.Fixed = True
        e.Layout.Bands(2).Columns("InvoiceID").Header.Fixed = True
        e.Layout.Bands(2).Columns("ProductID").Header.Fixed = True
        e.Layout.Bands(2).Columns("DetailID").Header.Fixed = True

        ' Set some Fixed Header and Fixed Cell Appearance
        e.Layout.Override.FixedHeaderAppearance.BackColor = Color.LightYellow
        e.Layout.Override.FixedHeaderAppearance.ForeColor = Color.Blue
        e.Layout.Override.FixedCellAppearance.BackColor = Color.LightYellow
        e.Layout.Override.FixedCellAppearance.ForeColor = Color.Blue
        e.Layout.Override.FixedCellSeparatorColor = Color.Blue

        FillViewStyleCombo()
        FillFixedHeaderIndicatorCombo()

        ' Setting Checked raises CheckedChanged, which also enables the band-settings group. The
        ' colour picker then raises ColorChanged, which writes the same colour back.
        chkFixedHeaders.Checked = e.Layout.UseFixedHeaders
        ultraColorPicker1.Color = e.Layout.Override.FixedCellSeparatorColor
        UltraGrid1.Rows.ExpandAll(True)
    End Sub

    Private Sub ChkFixedHeaders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFixedHeaders.CheckedChanged
        UltraGrid1.DisplayLayout.UseFixedHeaders = chkFixedHeaders.Checked
        ' The band-level settings can only be used while fixed headers are on.
        groupBoxFixedHeaderBandSettings.Enabled = chkFixedHeaders.Checked
    End Sub

    Private Sub RefreshGrid()
        ' Marks the grid's child UI elements dirty, so they are rebuilt and repainted on the next
        ' paint.
        UltraGrid1.DisplayLayout.UIElement.DirtyChildElements()
    End Sub

    Private Sub ComboBoxViewStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBoxViewStyle.SelectedIndexChanged
        UltraGrid1.DisplayLayout.ViewStyleBand = CType(comboBoxViewStyle.SelectedItem, Infragistics.Win.UltraWinGrid.ViewStyleBand)
    End Sub

    Private Sub ComboBoxFixedHeaderIndicator_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBoxFixedHeaderIndicator.SelectedIndexChanged
        ' SelectedItem holds a boxed FixedHeaderIndicator, and CType unboxes it.
        Dim indicator As Infragistics.Win.UltraWinGrid.FixedHeaderIndicator = CType(comboBoxFixedHeaderIndicator.SelectedItem, Infragistics.Win.UltraWinGrid.FixedHeaderIndicator)
        UltraGrid1.DisplayLayout.Override.FixedHeaderIndicator = indicator

        ' Picking None sets column swapping to WithinGroup. Any other indicator, such as going
        ' from None back to Button, restores the Default swapping setting.
        If Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None = indicator Then
            UltraGrid1.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.WithinGroup

        Else
            UltraGrid1.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.Default
        End If
    End Sub

    Private Sub CreateAppearancePicker()

        If Not appearancePickerForm Is Nothing Then
            appearancePickerForm.Close()
            appearancePickerForm.Dispose()
        End If

        appearancePickerForm = New frmAppearancePicker
    End Sub

    Private Sub ButtonFixedHeaderAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonFixedHeaderAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(UltraGrid1.DisplayLayout.Override.FixedHeaderAppearance, My.Resources.frmFixedHeaders_FixedHeaderAppearance)
    End Sub

    Private Sub ButtonFixedCellAppearance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonFixedCellAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(UltraGrid1.DisplayLayout.Override.FixedCellAppearance, My.Resources.frmFixedHeaders_FixedCellAppearance)
    End Sub

    Private Sub UltraColorPicker1_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraColorPicker1.ColorChanged
        ' The picker was initialised from this property in InitializeLayout, so its first
        ' ColorChanged only writes back the current colour.
        UltraGrid1.DisplayLayout.Override.FixedCellSeparatorColor = ultraColorPicker1.Color
    End Sub
#End Region

End Class
End Namespace
