' Demonstrates a three-band invoice grid whose product column is edited through a product
' drop-down list. On load the grid is bound to invoice detail data, the drop-down is bound to
' products and attached to band 2's ProductID column, and a new detail row is started under the
' first customer's first invoice. When a product is picked, RowSelected stores the drop-down row
' and AfterCellListCloseUp copies its SKU and unit cost into the edited detail row, then clears
' it. A checkbox toggles an alpha-blended background image, and a close by the user only hides the
' form.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
Public Class frmUltraDropDown
    Implements ISamplesBase

    ''' <summary>
    ''' Set by RowSelected and read, then reset, by AfterCellListCloseUp; Nothing means no product
    ''' was picked since the last close-up.
    ''' </summary>
    Private m_dropdownRow As UltraGridRow = Nothing

    Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged
        If chkEnableAlphaBlending.Checked Then
            Dim graphicsPath As String = clsSamplesPath.GraphicsPath()
            With Me.ultraGrid1.DisplayLayout.Appearance
                .ImageBackground = Image.FromFile(graphicsPath + "/Backgrounds/globe.jpg")
                .ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Form
                .ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
            End With
            Me.ultraGrid1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Enabled
        Else
            Me.ultraGrid1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
            ' The image is detached before being disposed, so the grid is never left holding a
            ' disposed image that was loaded from file when blending was enabled.
            Dim oldImage As Image = Me.ultraGrid1.DisplayLayout.Appearance.ImageBackground
            Me.ultraGrid1.DisplayLayout.Appearance.ImageBackground = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If
    End Sub

    Private Sub frmUltraDropDown_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.ultraGrid1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.ultraGrid1.Text = ""
        Me.ultraGrid1.DisplayLayout.Override.NullText = ""
        Dim data As InvoiceData = New InvoiceData("")
        Me.ultraGrid1.DataSource = data.Customers_Invoice_Detail
        ' Must follow the DataSource assignment because it indexes Bands(2), which exists only
        ' once the grid is bound.
        Me.ConfigureUltraDropDown()
        Dim row As UltraGridRow = Me.ultraGrid1.GetRow(ChildRow.First)
        row.Expanded = True
        ' First invoice of the first customer; if that customer has no invoices this is Nothing
        ' and no detail row is started.
        row = row.GetChild(ChildRow.First)
        If Not (row Is Nothing) Then
            Me.ultraGrid1.ActiveRow = row
            ' Adds a detail row in band 2 relative to the invoice just made active.
            Me.ultraGrid1.DisplayLayout.Bands(2).AddNew()
        End If
    End Sub

    Private Sub ultraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout
        ' Band 0 holds customers, band 1 invoices and band 2 invoice details; their key columns
        ' are hidden.
        e.Layout.Bands(0).Columns("CustomerID").Hidden = True
        e.Layout.Bands(1).Columns("InvoiceID").Hidden = True
        e.Layout.Bands(1).Columns("CustomerID").Hidden = True
        e.Layout.Bands(2).Columns("DetailID").Hidden = True
        e.Layout.Bands(2).Columns("InvoiceID").Hidden = True

        e.Layout.Bands(2).Columns("ProductID").Header.VisiblePosition = 0
        e.Layout.Bands(2).Columns("ProductID").Header.Caption = "Product"
        e.Layout.Bands(2).Columns("ProductID").Width = 200
        e.Layout.Bands(2).Columns("Description").Header.VisiblePosition = 1

        'Make the rows use the alpha level to
        'enable background images on the grid
        e.Layout.Override.RowAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        'the alternate appearance must match
        e.Layout.Override.RowAlternateAppearance = e.Layout.Override.RowAppearance

        ' Alpha levels run 0 to 255, so 192 leaves preview rows partly transparent.
        e.Layout.Override.RowPreviewAppearance.AlphaLevel = 192

        ' Added code to ensure background image will not be seen though the preview row.
        e.Layout.Override.RowPreviewAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        e.Layout.Override.RowPreviewAppearance.BackColor = SystemColors.Window
        e.Layout.Override.RowPreviewAppearance.ForeColor = SystemColors.WindowText

        e.Layout.Override.CellAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        e.Layout.Override.CellAppearance.AlphaLevel = 192

        'Also do the header
        e.Layout.Override.HeaderAppearance.AlphaLevel = 192
        e.Layout.Override.HeaderAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque

        ' Runs here because the bands and column data types are known once the layout initializes.
        Me.FormatCurrencyColumns()
    End Sub

    Private Sub FormatCurrencyColumns()
        Dim band As UltraGridBand
        Dim col As UltraGridColumn
        For Each band In Me.ultraGrid1.DisplayLayout.Bands
            For Each col In band.Columns
                ' Every Decimal column in every band is right-aligned and shown as currency, e.g.
                ' 1234.5 displays as $1,234.50.
                If col.DataType.ToString = "System.Decimal" Then
                    col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    col.Format = "$#,###,###.00"
                End If
            Next col
        Next band
    End Sub

    Private Sub ConfigureUltraDropDown()
        ' A separate InvoiceData instance from the one bound to the grid.
        Dim data As InvoiceData = New InvoiceData("")
        Me.UltraDropDown1.DataSource = data.Products
        Me.UltraDropDown1.DisplayLayout.Bands(0).Columns("ProductID").Hidden = True
        Me.UltraDropDown1.DisplayLayout.Bands(0).Columns("Name").Width = 200
        Me.UltraDropDown1.DisplayLayout.Bands(0).Columns("SKU").Width = 100
        Me.UltraDropDown1.DisplayLayout.Bands(0).Columns("UnitCost").Width = 100
        Me.UltraDropDown1.DisplayLayout.Bands(0).Columns("UnitCost").Format = "$#,###,###.00"
        ' Cells in the grid store the ProductID while showing the product Name.
        Me.UltraDropDown1.ValueMember = "ProductID"
        Me.UltraDropDown1.DisplayMember = "Name"
        Me.ultraGrid1.DisplayLayout.Bands(2).Columns("ProductID").ValueList = Me.UltraDropDown1
    End Sub

#Region "ISamplesBase Members"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If

        Me.Show()
        ' Pressing Escape then acts as a click on the title button.
        Me.CancelButton = Me.btnTitle
        Me.MaximizeBox = True

    End Sub
    Public ReadOnly Property Description() As String
        Get
            Return Me.lblDescription.Text
        End Get
    End Property
    Public ReadOnly Property SampleName() As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property
    Public ReadOnly Property PreviewPicture() As Image
        Get
            Dim strPreview As String = "\Previews\grid.png"
            ' Loads a new image from file on each read.
            Return Image.FromFile(clsSamplesPath.GraphicsPath + strPreview)
        End Get
    End Property
    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

#End Region

    Private Sub UltraDropDown1_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles UltraDropDown1.RowSelected
        Me.m_dropdownRow = e.Row
    End Sub


    Private Sub ultraGrid1_AfterCellListCloseUp(ByVal sender As Object, ByVal e As CellEventArgs) Handles ultraGrid1.AfterCellListCloseUp
        Dim cell As UltraGridCell = e.Cell

        ' The band index check limits the copy to detail rows.
        If Me.m_dropdownRow IsNot Nothing AndAlso 2 = e.Cell.Band.Index Then
            e.Cell.Row.Cells("Description").Value = "SKU# " & m_dropdownRow.Cells("SKU").Value.ToString
            e.Cell.Row.Cells("Quantity").Value = 1
            ' Total equals one unit cost because quantity was just set to 1.
            e.Cell.Row.Cells("Total").Value = m_dropdownRow.Cells("UnitCost").Value
            ' Repaints the row and its child elements so the copied values show at once.
            e.Cell.Row.GetUIElement.Invalidate(True)
        End If
        ' Cleared every time so a stale selection cannot fill a later close-up.
        Me.m_dropdownRow = Nothing
    End Sub


    Private Sub frmUltraDropDown_Closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closes not started by the user pass through; a user close is cancelled and the form
        ' hidden so ShowMe can show it again.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Me.Visible = False
    End Sub
End Class
End Namespace
