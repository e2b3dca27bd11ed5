' Runs a grid sample that binds an in-memory sales table and shows spreadsheet-style filter
' dropdowns in the column headers, with a combo box choosing whether each dropdown lists every
' value or only values left after other columns' filters. On load, CreateData builds the table and
' the first combo item is selected. The grid's layout handler routes its filter UI through the
' filter provider component, and the combo handler changes that same provider's behavior. User
' closes only hide the form, so the host can show it again through ShowMe.
Namespace SamplesExplorer
Partial Public Class frmExcelFiltering
    Implements ISamplesBase

    ''' <summary>
    ''' Customer and Product are added without a type and so hold strings. The date strings are
    ''' month/day/year and DateTime.Parse reads them with the invariant culture, whatever the
    ''' current culture is.
    ''' </summary>
    Private Function CreateData() As DataTable
        Dim dtData As New DataTable
        dtData.Columns.Add("Date", GetType(DateTime))
        dtData.Columns.Add("Customer")
        dtData.Columns.Add("Product")
        dtData.Columns.Add("Total", GetType(Decimal))

        Dim previousCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

        ' The Total values are integer literals; the column is typed Decimal, so 302 is stored as
        ' the Decimal 302.
        dtData.Rows.Add(DateTime.Parse("1/1/2011"), "MegaMart", "Ice", 302)
        dtData.Rows.Add(DateTime.Parse("1/3/2011"), "MiniMart", "Ice Milk", 293)
        dtData.Rows.Add(DateTime.Parse("1/3/2011"), "SuperMart", "Produce", 150)
        dtData.Rows.Add(DateTime.Parse("1/3/2011"), "FoodMart", "Produce", 530)
        dtData.Rows.Add(DateTime.Parse("1/4/2011"), "MegaMart", "Cookies", 223)
        dtData.Rows.Add(DateTime.Parse("1/11/2011"), "FoodMart", "Produce", 585)
        dtData.Rows.Add(DateTime.Parse("1/11/2011"), "MegaMart", "Cookies", 363)
        dtData.Rows.Add(DateTime.Parse("1/18/2011"), "MiniMart", "Produce", 876)
        dtData.Rows.Add(DateTime.Parse("1/20/2011"), "MegaMart", "Cookies", 478)
        dtData.Rows.Add(DateTime.Parse("1/20/2011"), "MegaMart", "Milk", 191)
        dtData.Rows.Add(DateTime.Parse("1/21/2011"), "MegaMart", "Bread", 684)
        dtData.Rows.Add(DateTime.Parse("1/21/2011"), "FoodMart", "Produce", 747)
        dtData.Rows.Add(DateTime.Parse("1/25/2011"), "MegaMart", "Cookies", 614)
        dtData.Rows.Add(DateTime.Parse("1/25/2011"), "MiniMart", "Bread", 782)
        dtData.Rows.Add(DateTime.Parse("1/26/2011"), "MiniMart", "Milk", 162)
        dtData.Rows.Add(DateTime.Parse("1/26/2011"), "MiniMart", "Produce", 808)
        dtData.Rows.Add(DateTime.Parse("2/3/2011"), "SuperMart", "Cookies", 203)
        dtData.Rows.Add(DateTime.Parse("2/3/2011"), "MiniMart", "Milk", 957)
        dtData.Rows.Add(DateTime.Parse("2/4/2011"), "MiniMart", "Ice Cream", 66)
        dtData.Rows.Add(DateTime.Parse("2/7/2011"), "MiniMart", "Cookies", 62)
        dtData.Rows.Add(DateTime.Parse("2/8/2011"), "MiniMart", "Milk", 793)
        dtData.Rows.Add(DateTime.Parse("2/17/2011"), "MegaMart", "Bread", 380)
        dtData.Rows.Add(DateTime.Parse("2/17/2011"), "MiniMart", "Milk", 464)
        dtData.Rows.Add(DateTime.Parse("2/22/2011"), "MegaMart", "Bread", 120)
        dtData.Rows.Add(DateTime.Parse("2/23/2011"), "MiniMart", "Cookies", 115)
        dtData.Rows.Add(DateTime.Parse("2/23/2011"), "MegaMart", "Milk", 174)
        dtData.Rows.Add(DateTime.Parse("2/28/2011"), "MegaMart", "Cookies", 48)
        dtData.Rows.Add(DateTime.Parse("3/2/2011"), "MegaMart", "Cookies", 715)
        dtData.Rows.Add(DateTime.Parse("3/4/2011"), "MiniMart", "Produce", 533)
        dtData.Rows.Add(DateTime.Parse("3/4/2011"), "FoodMart", "Bread", 561)
        dtData.Rows.Add(DateTime.Parse("3/4/2011"), "MiniMart", "Ice Milk", 217)
        dtData.Rows.Add(DateTime.Parse("3/5/2011"), "MegaMart", "Cookies", 468)
        dtData.Rows.Add(DateTime.Parse("3/12/2011"), "FoodMart", "Produce", 746)
        dtData.Rows.Add(DateTime.Parse("3/12/2011"), "MegaMart", "Ice Cream", 752)
        dtData.Rows.Add(DateTime.Parse("3/19/2011"), "MegaMart", "Produce", 399)
        dtData.Rows.Add(DateTime.Parse("3/21/2011"), "MegaMart", "Milk", 903)
        dtData.Rows.Add(DateTime.Parse("3/21/2011"), "MegaMart", "Cookies", 746)
        dtData.Rows.Add(DateTime.Parse("3/22/2011"), "SuperMart", "Produce", 89)
        dtData.Rows.Add(DateTime.Parse("3/22/2011"), "MiniMart", "Bread", 635)
        dtData.Rows.Add(DateTime.Parse("3/26/2011"), "MiniMart", "Ice Cream", 713)
        dtData.Rows.Add(DateTime.Parse("3/26/2011"), "MiniMart", "Cookies", 16)
        dtData.Rows.Add(DateTime.Parse("3/27/2011"), "MiniMart", "Produce", 431)
        dtData.Rows.Add(DateTime.Parse("3/27/2011"), "MegaMart", "Milk", 402)
        dtData.Rows.Add(DateTime.Parse("4/4/2011"), "FoodMart", "Milk", 275)
        dtData.Rows.Add(DateTime.Parse("4/4/2011"), "MegaMart", "Cookies", 985)
        dtData.Rows.Add(DateTime.Parse("4/5/2011"), "MiniMart", "Ice Milk", 803)
        dtData.Rows.Add(DateTime.Parse("4/8/2011"), "MiniMart", "Cookies", 696)
        dtData.Rows.Add(DateTime.Parse("4/9/2011"), "MiniMart", "Milk", 418)
        dtData.Rows.Add(DateTime.Parse("4/18/2011"), "MegaMart", "Milk", 734)
        dtData.Rows.Add(DateTime.Parse("4/18/2011"), "MegaMart", "Bread", 277)
        dtData.Rows.Add(DateTime.Parse("4/23/2011"), "MiniMart", "Bread", 357)
        dtData.Rows.Add(DateTime.Parse("4/24/2011"), "SuperMart", "Milk", 433)
        dtData.Rows.Add(DateTime.Parse("4/24/2011"), "MegaMart", "Cookies", 945)
        dtData.Rows.Add(DateTime.Parse("4/29/2011"), "MiniMart", "Ice", 122)

        ' Restores the culture saved above; every row has been added by this point.
        System.Threading.Thread.CurrentThread.CurrentCulture = previousCulture

        Return dtData

    End Function

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmExcelFiltering_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' A new table is built on each load and bound to the grid, which raises the grid's
        ' InitializeLayout handler below.
        Me.gridData.DataSource = CreateData()
        ' Selects the first combo item as the starting choice; if this raises ValueChanged, the
        ' handler below applies the matching provider behavior before the user touches the combo.
        Me.cboFunctionality.SelectedIndex = 0

    End Sub

    Private Sub gridData_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridData.InitializeLayout

        ' Hands the header filter dropdowns to the provider component, so the
        ' OperandListFilterBehavior set in the combo handler takes effect in this grid.
        e.Layout.Override.FilterUIProvider = Me.ultraGridFilterUIProvider1

        ' No group-by area is needed for this sample, so only the filtering UI is shown above the
        ' rows.
        e.Layout.GroupByBox.Hidden = True

        ' Filtering must be allowed here; without it the header icons set on the next line would
        ' have nothing to filter.
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons

        ' Column widths are scaled to fill the grid's width rather than keeping their default
        ' sizes.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

    End Sub

    Private Sub cboFunctionality_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFunctionality.ValueChanged

        ' The choice is matched on the item's DataValue text; a value other than these two leaves
        ' the provider's current behavior as it is.
        Select Case Me.cboFunctionality.SelectedItem.DataValue.ToString
            Case "HideItemsFilteredByOtherColumns"
                ' With HideImpossibleItems, a dropdown lists only values found in rows that pass
                ' the other columns' filters; for example, filtering Customer to SuperMart leaves
                ' Cookies, Produce and Milk in the Product list.
                Me.ultraGridFilterUIProvider1.OperandListFilterBehavior = Infragistics.Win.UltraWinGrid.OperandListFilterBehavior.HideImpossibleItems
            Case "ShowAllItems"
                ' With AllPossibleItems, every value in the column is listed, whatever the other
                ' filters have removed.
                Me.ultraGridFilterUIProvider1.OperandListFilterBehavior = Infragistics.Win.UltraWinGrid.OperandListFilterBehavior.AllPossibleItems
        End Select

    End Sub


    Private Sub frmExcelFiltering_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Only a user close is cancelled and turned into hiding, which keeps this instance alive
        ' for a later ShowMe; closes for other reasons go ahead.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If

    End Sub

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe

        ' The owner is changed only when one is passed, so Nothing keeps any owner set earlier.
        If owner IsNot Nothing Then
            Me.Owner = owner
        End If

        Me.Show()

    End Sub

    Public ReadOnly Property Description() As String
        Get
            ' The description text comes from the project resources rather than from the form.
            Return My.Resources.frmExcelFiltering_Description
        End Get
    End Property

#Region "Desktop - Properties"

    Public ReadOnly Property SampleName() As String
        Get
            ' The sample name is the title button's text, so changing that text changes the name
            ' reported here.
            Return Me.btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Each read loads a new Image from the Previews folder under GraphicsPath;
            ' Image.FromFile throws if the file is missing and keeps the file open until the image
            ' is disposed.
            Return Image.FromFile(String.Concat(clsSamplesPath.GraphicsPath, "\Previews\ExcelStyleFilteringV11.2.png"))
        End Get

    End Property
#End Region ' Desktop - Properties

End Class
End Namespace
