Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRowLayoutGroups
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Employees", -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRowLayoutGroups))
        Dim column1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeID")
        Dim column2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastName")
        Dim column3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FirstName")
        Dim column4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title")
        Dim column5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TitleOfCourtesy")
        Dim column6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BirthDate")
        Dim column7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HireDate")
        Dim column8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Address")
        Dim column9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("City")
        Dim column10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Region")
        Dim column11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostalCode")
        Dim column12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Country")
        Dim column13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HomePhone")
        Dim column14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Extension")
        Dim column15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Photo")
        Dim column16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Notes")
        Dim column17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReportsTo")
        Dim column18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Employees_Orders")
        Dim grpPersonalInfo As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Personal Information", 1285775376)
        Dim grpContactsInfo As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Contact Information", 1285775377)
        Dim grpFullName As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Full Name", 1285775378)
        Dim grpEmployeesInfo As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Employee Information", 1285775379)
        Dim grpNotesInfo As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Group Notes", 1285775380)
        Dim grpDOBInfo As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Group DOB", 1285775381)
        Dim band3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Employees_Orders", 0)
        Dim column20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim column21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CustomerID")
        Dim column22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeID")
        Dim column23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDate")
        Dim column24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RequiredDate")
        Dim column25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShippedDate")
        Dim column26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipVia")
        Dim column27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Freight")
        Dim column28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipName")
        Dim column29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipAddress")
        Dim column30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipCity")
        Dim column31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipRegion")
        Dim column32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipPostalCode")
        Dim column33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipCountry")
        Dim grpShippingDetails As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Shipping Details", 1285775376)
        Dim grpOrderDetails As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Order Details", 1285775377)
        Dim band2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Employees", -1)
        Dim column35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeID")
        Dim column36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastName")
        Dim column37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FirstName")
        Dim column38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title")
        Dim column39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TitleOfCourtesy")
        Dim column40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BirthDate")
        Dim column41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HireDate")
        Dim column42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Address")
        Dim column43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("City")
        Dim column44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Region")
        Dim column45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostalCode")
        Dim column46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Country")
        Dim column47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HomePhone")
        Dim column48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Extension")
        Dim column49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Photo")
        Dim column50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Notes")
        Dim column51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReportsTo")
        Dim column52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Employees_Orders")
        Dim grpPersonalInfo2 As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Personal Information", 1285775376)
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim grpContactsInfo2 As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Contact Information", 1285775391)
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim band4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Employees_Orders", 0)
        Dim column53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim column54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CustomerID")
        Dim column55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeID")
        Dim column56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDate")
        Dim column57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RequiredDate")
        Dim column58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShippedDate")
        Dim column59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipVia")
        Dim column60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Freight")
        Dim column61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipName")
        Dim column62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipAddress")
        Dim column63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipCity")
        Dim column64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipRegion")
        Dim column65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipPostalCode")
        Dim column66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipCountry")
        Dim ultraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ultraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dsEmployees1 = New dsEmployees
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.btnTitle = New System.Windows.Forms.Button
        Me.employeesTableAdapter1 = New SamplesExplorer.dsEmployeesTableAdapters.EmployeesTableAdapter
        Me.lblDescription = New System.Windows.Forms.Label
        Me.ordersTableAdapter1 = New SamplesExplorer.dsEmployeesTableAdapters.OrdersTableAdapter
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsEmployees1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.ultraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.ultraGrid1)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'ultraGrid1
        '
        Me.ultraGrid1.DataSource = Me.dsEmployees1
        column1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column1.Header.VisiblePosition = 0
        column1.RowLayoutColumnInfo.OriginX = 0
        column1.RowLayoutColumnInfo.OriginY = 0
        column1.RowLayoutColumnInfo.ParentGroupIndex = 3
        column1.RowLayoutColumnInfo.ParentGroupKey = "Employee Information"
        column1.RowLayoutColumnInfo.SpanX = 2
        column1.RowLayoutColumnInfo.SpanY = 2
        column2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column2.Header.VisiblePosition = 1
        column2.RowLayoutColumnInfo.OriginX = 0
        column2.RowLayoutColumnInfo.OriginY = 2
        column2.RowLayoutColumnInfo.ParentGroupIndex = 2
        column2.RowLayoutColumnInfo.ParentGroupKey = "Full Name"
        column2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(197, 0)
        column2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        column2.RowLayoutColumnInfo.SpanX = 4
        column2.RowLayoutColumnInfo.SpanY = 2
        column3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column3.Header.VisiblePosition = 2
        column3.RowLayoutColumnInfo.OriginX = 2
        column3.RowLayoutColumnInfo.OriginY = 0
        column3.RowLayoutColumnInfo.ParentGroupIndex = 2
        column3.RowLayoutColumnInfo.ParentGroupKey = "Full Name"
        column3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(88, 0)
        column3.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        column3.RowLayoutColumnInfo.SpanX = 2
        column3.RowLayoutColumnInfo.SpanY = 2
        column4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column4.Header.VisiblePosition = 3
        column4.RowLayoutColumnInfo.OriginX = 2
        column4.RowLayoutColumnInfo.OriginY = 0
        column4.RowLayoutColumnInfo.ParentGroupIndex = 3
        column4.RowLayoutColumnInfo.ParentGroupKey = "Employee Information"
        column4.RowLayoutColumnInfo.SpanX = 2
        column4.RowLayoutColumnInfo.SpanY = 2
        column5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column5.Header.VisiblePosition = 4
        column5.RowLayoutColumnInfo.OriginX = 0
        column5.RowLayoutColumnInfo.OriginY = 0
        column5.RowLayoutColumnInfo.ParentGroupIndex = 2
        column5.RowLayoutColumnInfo.ParentGroupKey = "Full Name"
        column5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(109, 0)
        column5.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        column5.RowLayoutColumnInfo.SpanX = 2
        column5.RowLayoutColumnInfo.SpanY = 2
        column6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column6.Header.VisiblePosition = 5
        column6.RowLayoutColumnInfo.OriginX = 0
        column6.RowLayoutColumnInfo.OriginY = 0
        column6.RowLayoutColumnInfo.ParentGroupIndex = 5
        column6.RowLayoutColumnInfo.ParentGroupKey = "Group DOB"
        column6.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(197, 0)
        column6.RowLayoutColumnInfo.SpanX = 4
        column6.RowLayoutColumnInfo.SpanY = 2
        column7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column7.Header.VisiblePosition = 6
        column7.RowLayoutColumnInfo.OriginX = 0
        column7.RowLayoutColumnInfo.OriginY = 2
        column7.RowLayoutColumnInfo.ParentGroupIndex = 3
        column7.RowLayoutColumnInfo.ParentGroupKey = "Employee Information"
        column7.RowLayoutColumnInfo.SpanX = 2
        column7.RowLayoutColumnInfo.SpanY = 2
        column8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column8.Header.VisiblePosition = 7
        column8.RowLayoutColumnInfo.OriginX = 0
        column8.RowLayoutColumnInfo.OriginY = 0
        column8.RowLayoutColumnInfo.ParentGroupIndex = 1
        column8.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(300, 0)
        column8.RowLayoutColumnInfo.SpanX = 6
        column8.RowLayoutColumnInfo.SpanY = 2
        column9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column9.Header.VisiblePosition = 8
        column9.RowLayoutColumnInfo.OriginX = 0
        column9.RowLayoutColumnInfo.OriginY = 2
        column9.RowLayoutColumnInfo.ParentGroupIndex = 1
        column9.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column9.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        column9.RowLayoutColumnInfo.SpanX = 2
        column9.RowLayoutColumnInfo.SpanY = 2
        column10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column10.Header.VisiblePosition = 9
        column10.RowLayoutColumnInfo.OriginX = 2
        column10.RowLayoutColumnInfo.OriginY = 2
        column10.RowLayoutColumnInfo.ParentGroupIndex = 1
        column10.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column10.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        column10.RowLayoutColumnInfo.SpanX = 2
        column10.RowLayoutColumnInfo.SpanY = 2
        column11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column11.Header.VisiblePosition = 10
        column11.RowLayoutColumnInfo.OriginX = 4
        column11.RowLayoutColumnInfo.OriginY = 2
        column11.RowLayoutColumnInfo.ParentGroupIndex = 1
        column11.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column11.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        column11.RowLayoutColumnInfo.SpanX = 2
        column11.RowLayoutColumnInfo.SpanY = 2
        column12.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column12.Header.VisiblePosition = 11
        column12.RowLayoutColumnInfo.OriginX = 0
        column12.RowLayoutColumnInfo.OriginY = 4
        column12.RowLayoutColumnInfo.ParentGroupIndex = 1
        column12.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column12.RowLayoutColumnInfo.SpanX = 2
        column12.RowLayoutColumnInfo.SpanY = 2
        column13.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column13.Header.VisiblePosition = 12
        column13.RowLayoutColumnInfo.OriginX = 2
        column13.RowLayoutColumnInfo.OriginY = 4
        column13.RowLayoutColumnInfo.ParentGroupIndex = 1
        column13.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column13.RowLayoutColumnInfo.SpanX = 2
        column13.RowLayoutColumnInfo.SpanY = 2
        column14.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column14.Header.VisiblePosition = 13
        column14.RowLayoutColumnInfo.OriginX = 4
        column14.RowLayoutColumnInfo.OriginY = 4
        column14.RowLayoutColumnInfo.ParentGroupIndex = 1
        column14.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column14.RowLayoutColumnInfo.SpanX = 2
        column14.RowLayoutColumnInfo.SpanY = 2
        column15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column15.Header.VisiblePosition = 14
        column15.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        column15.RowLayoutColumnInfo.OriginX = 0
        column15.RowLayoutColumnInfo.OriginY = 0
        column15.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(82, 72)
        column15.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 66)
        column15.RowLayoutColumnInfo.SpanX = 2
        column15.RowLayoutColumnInfo.SpanY = 11
        column15.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Image
        column16.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column16.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        column16.Header.VisiblePosition = 15
        column16.RowLayoutColumnInfo.OriginX = 0
        column16.RowLayoutColumnInfo.OriginY = 0
        column16.RowLayoutColumnInfo.ParentGroupIndex = 4
        column16.RowLayoutColumnInfo.ParentGroupKey = "Group Notes"
        column16.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(688, 0)
        column16.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        column16.RowLayoutColumnInfo.SpanX = 14
        column16.RowLayoutColumnInfo.SpanY = 1
        column17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column17.Header.VisiblePosition = 16
        column17.RowLayoutColumnInfo.OriginX = 2
        column17.RowLayoutColumnInfo.OriginY = 2
        column17.RowLayoutColumnInfo.ParentGroupIndex = 3
        column17.RowLayoutColumnInfo.ParentGroupKey = "Employee Information"
        column17.RowLayoutColumnInfo.SpanX = 2
        column17.RowLayoutColumnInfo.SpanY = 2
        column18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column18.Header.VisiblePosition = 17
        band1.Columns.AddRange(New Object() {column1, column2, column3, column4, column5, column6, column7, column8, column9, column10, column11, column12, column13, column14, column15, column16, column17, column18})
        grpPersonalInfo.Key = "Personal Information"
        grpPersonalInfo.RowLayoutGroupInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.Top
        grpPersonalInfo.RowLayoutGroupInfo.OriginX = 2
        grpPersonalInfo.RowLayoutGroupInfo.OriginY = 0
        grpPersonalInfo.RowLayoutGroupInfo.SpanX = 6
        grpPersonalInfo.RowLayoutGroupInfo.SpanY = 8
        grpContactsInfo.Key = "Contact Information"
        grpContactsInfo.RowLayoutGroupInfo.OriginX = 8
        grpContactsInfo.RowLayoutGroupInfo.OriginY = 0
        grpContactsInfo.RowLayoutGroupInfo.SpanX = 6
        grpContactsInfo.RowLayoutGroupInfo.SpanY = 8
        grpFullName.Key = "Full Name"
        grpFullName.RowLayoutGroupInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.Left
        grpFullName.RowLayoutGroupInfo.OriginX = 0
        grpFullName.RowLayoutGroupInfo.OriginY = 0
        grpFullName.RowLayoutGroupInfo.ParentGroupIndex = 0
        grpFullName.RowLayoutGroupInfo.ParentGroupKey = "Personal Information"
        grpFullName.RowLayoutGroupInfo.PreferredLabelSize = New System.Drawing.Size(0, 23)
        grpFullName.RowLayoutGroupInfo.SpanX = 6
        grpFullName.RowLayoutGroupInfo.SpanY = 4
        grpEmployeesInfo.Key = "Employee Information"
        grpEmployeesInfo.RowLayoutGroupInfo.OriginX = 14
        grpEmployeesInfo.RowLayoutGroupInfo.OriginY = 0
        grpEmployeesInfo.RowLayoutGroupInfo.SpanX = 4
        grpEmployeesInfo.RowLayoutGroupInfo.SpanY = 6
        grpNotesInfo.Header.Caption = resources.GetString("resource.Caption")
        grpNotesInfo.Key = "Group Notes"
        grpNotesInfo.RowLayoutGroupInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.Left
        grpNotesInfo.RowLayoutGroupInfo.OriginX = 2
        grpNotesInfo.RowLayoutGroupInfo.OriginY = 9
        grpNotesInfo.RowLayoutGroupInfo.SpanX = 16
        grpNotesInfo.RowLayoutGroupInfo.SpanY = 1
        grpDOBInfo.Header.Caption = resources.GetString("resource.Caption1")
        grpDOBInfo.Key = "Group DOB"
        grpDOBInfo.RowLayoutGroupInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.Left
        grpDOBInfo.RowLayoutGroupInfo.OriginX = 0
        grpDOBInfo.RowLayoutGroupInfo.OriginY = 4
        grpDOBInfo.RowLayoutGroupInfo.ParentGroupIndex = 0
        grpDOBInfo.RowLayoutGroupInfo.ParentGroupKey = "Personal Information"
        grpDOBInfo.RowLayoutGroupInfo.SpanX = 6
        grpDOBInfo.RowLayoutGroupInfo.SpanY = 2
        band1.Groups.AddRange(New Infragistics.Win.UltraWinGrid.UltraGridGroup() {grpPersonalInfo, grpContactsInfo, grpFullName, grpEmployeesInfo, grpNotesInfo, grpDOBInfo})
        band1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        band1.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        band1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        column20.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column20.Header.VisiblePosition = 0
        column20.RowLayoutColumnInfo.OriginX = 0
        column20.RowLayoutColumnInfo.OriginY = 0
        column20.RowLayoutColumnInfo.ParentGroupIndex = 1
        column20.RowLayoutColumnInfo.ParentGroupKey = "Order Details"
        column20.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(116, 36)
        column20.RowLayoutColumnInfo.SpanX = 2
        column20.RowLayoutColumnInfo.SpanY = 3
        column21.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column21.Header.VisiblePosition = 1
        column21.Hidden = True
        column22.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column22.Header.VisiblePosition = 2
        column22.Hidden = True
        column23.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column23.Header.VisiblePosition = 3
        column23.RowLayoutColumnInfo.OriginX = 0
        column23.RowLayoutColumnInfo.OriginY = 3
        column23.RowLayoutColumnInfo.ParentGroupIndex = 1
        column23.RowLayoutColumnInfo.ParentGroupKey = "Order Details"
        column23.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(116, 0)
        column23.RowLayoutColumnInfo.SpanX = 2
        column23.RowLayoutColumnInfo.SpanY = 2
        column24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column24.Header.VisiblePosition = 4
        column24.RowLayoutColumnInfo.OriginX = 0
        column24.RowLayoutColumnInfo.OriginY = 5
        column24.RowLayoutColumnInfo.ParentGroupIndex = 1
        column24.RowLayoutColumnInfo.ParentGroupKey = "Order Details"
        column24.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(116, 18)
        column24.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        column24.RowLayoutColumnInfo.SpanX = 2
        column24.RowLayoutColumnInfo.SpanY = 2
        column25.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column25.Header.VisiblePosition = 5
        column25.RowLayoutColumnInfo.OriginX = 0
        column25.RowLayoutColumnInfo.OriginY = 0
        column25.RowLayoutColumnInfo.ParentGroupIndex = 0
        column25.RowLayoutColumnInfo.ParentGroupKey = "Shipping Details"
        column25.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        column25.RowLayoutColumnInfo.SpanX = 2
        column25.RowLayoutColumnInfo.SpanY = 2
        column26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column26.Header.VisiblePosition = 6
        column26.RowLayoutColumnInfo.OriginX = 2
        column26.RowLayoutColumnInfo.OriginY = 0
        column26.RowLayoutColumnInfo.ParentGroupIndex = 0
        column26.RowLayoutColumnInfo.ParentGroupKey = "Shipping Details"
        column26.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(96, 0)
        column26.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        column26.RowLayoutColumnInfo.SpanX = 1
        column26.RowLayoutColumnInfo.SpanY = 2
        column27.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column27.Header.VisiblePosition = 7
        column27.RowLayoutColumnInfo.OriginX = 3
        column27.RowLayoutColumnInfo.OriginY = 0
        column27.RowLayoutColumnInfo.ParentGroupIndex = 0
        column27.RowLayoutColumnInfo.ParentGroupKey = "Shipping Details"
        column27.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        column27.RowLayoutColumnInfo.SpanX = 2
        column27.RowLayoutColumnInfo.SpanY = 2
        column28.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column28.Header.VisiblePosition = 8
        column28.RowLayoutColumnInfo.OriginX = 0
        column28.RowLayoutColumnInfo.OriginY = 2
        column28.RowLayoutColumnInfo.ParentGroupIndex = 0
        column28.RowLayoutColumnInfo.ParentGroupKey = "Shipping Details"
        column28.RowLayoutColumnInfo.SpanX = 2
        column28.RowLayoutColumnInfo.SpanY = 2
        column29.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column29.Header.VisiblePosition = 9
        column29.RowLayoutColumnInfo.OriginX = 2
        column29.RowLayoutColumnInfo.OriginY = 2
        column29.RowLayoutColumnInfo.ParentGroupIndex = 0
        column29.RowLayoutColumnInfo.ParentGroupKey = "Shipping Details"
        column29.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(197, 0)
        column29.RowLayoutColumnInfo.SpanX = 2
        column29.RowLayoutColumnInfo.SpanY = 2
        column30.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column30.Header.VisiblePosition = 10
        column30.RowLayoutColumnInfo.OriginX = 0
        column30.RowLayoutColumnInfo.OriginY = 4
        column30.RowLayoutColumnInfo.ParentGroupIndex = 0
        column30.RowLayoutColumnInfo.ParentGroupKey = "Shipping Details"
        column30.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(237, 0)
        column30.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        column30.RowLayoutColumnInfo.SpanX = 2
        column30.RowLayoutColumnInfo.SpanY = 2
        column31.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column31.Header.VisiblePosition = 11
        column31.RowLayoutColumnInfo.OriginX = 2
        column31.RowLayoutColumnInfo.OriginY = 4
        column31.RowLayoutColumnInfo.ParentGroupIndex = 0
        column31.RowLayoutColumnInfo.ParentGroupKey = "Shipping Details"
        column31.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(101, 0)
        column31.RowLayoutColumnInfo.SpanX = 1
        column31.RowLayoutColumnInfo.SpanY = 2
        column32.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column32.Header.VisiblePosition = 12
        column32.RowLayoutColumnInfo.OriginX = 0
        column32.RowLayoutColumnInfo.OriginY = 6
        column32.RowLayoutColumnInfo.ParentGroupIndex = 0
        column32.RowLayoutColumnInfo.ParentGroupKey = "Shipping Details"
        column32.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(237, 0)
        column32.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        column32.RowLayoutColumnInfo.SpanX = 2
        column32.RowLayoutColumnInfo.SpanY = 2
        column33.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column33.Header.VisiblePosition = 13
        column33.RowLayoutColumnInfo.OriginX = 3
        column33.RowLayoutColumnInfo.OriginY = 4
        column33.RowLayoutColumnInfo.ParentGroupIndex = 0
        column33.RowLayoutColumnInfo.ParentGroupKey = "Shipping Details"
        column33.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(81, 0)
        column33.RowLayoutColumnInfo.SpanX = 1
        column33.RowLayoutColumnInfo.SpanY = 2
        band3.Columns.AddRange(New Object() {column20, column21, column22, column23, column24, column25, column26, column27, column28, column29, column30, column31, column32, column33})
        grpShippingDetails.Key = "Shipping Details"
        grpShippingDetails.RowLayoutGroupInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.Top
        grpShippingDetails.RowLayoutGroupInfo.OriginX = 2
        grpShippingDetails.RowLayoutGroupInfo.OriginY = 0
        grpShippingDetails.RowLayoutGroupInfo.SpanX = 7
        grpShippingDetails.RowLayoutGroupInfo.SpanY = 8
        grpOrderDetails.Key = "Order Details"
        grpOrderDetails.RowLayoutGroupInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.Top
        grpOrderDetails.RowLayoutGroupInfo.LabelSpan = 2
        grpOrderDetails.RowLayoutGroupInfo.OriginX = 0
        grpOrderDetails.RowLayoutGroupInfo.OriginY = 1
        grpOrderDetails.RowLayoutGroupInfo.PreferredLabelSize = New System.Drawing.Size(0, 30)
        grpOrderDetails.RowLayoutGroupInfo.SpanX = 2
        grpOrderDetails.RowLayoutGroupInfo.SpanY = 9
        band3.Groups.AddRange(New Infragistics.Win.UltraWinGrid.UltraGridGroup() {grpShippingDetails, grpOrderDetails})
        band3.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(band1)
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(band3)
        Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'dsEmployees1
        '
        Me.dsEmployees1.DataSetName = "dsEmployees"
        Me.dsEmployees1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.ultraGrid2)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'ultraGrid2
        '
        Me.ultraGrid2.DataSource = Me.dsEmployees1
        band2.CardView = True
        column35.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column35.Header.VisiblePosition = 0
        column35.Hidden = True
        column35.RowLayoutColumnInfo.OriginX = 2
        column35.RowLayoutColumnInfo.OriginY = 0
        column35.RowLayoutColumnInfo.SpanX = 2
        column35.RowLayoutColumnInfo.SpanY = 2
        column36.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column36.Header.VisiblePosition = 1
        column36.RowLayoutColumnInfo.OriginX = 0
        column36.RowLayoutColumnInfo.OriginY = 2
        column36.RowLayoutColumnInfo.ParentGroupIndex = 0
        column36.RowLayoutColumnInfo.ParentGroupKey = "Personal Information"
        column36.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(0, 18)
        column36.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(351, 0)
        column36.RowLayoutColumnInfo.SpanX = 6
        column36.RowLayoutColumnInfo.SpanY = 1
        column37.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column37.Header.VisiblePosition = 2
        column37.RowLayoutColumnInfo.OriginX = 2
        column37.RowLayoutColumnInfo.OriginY = 0
        column37.RowLayoutColumnInfo.ParentGroupIndex = 0
        column37.RowLayoutColumnInfo.ParentGroupKey = "Personal Information"
        column37.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(194, 0)
        column37.RowLayoutColumnInfo.SpanX = 4
        column37.RowLayoutColumnInfo.SpanY = 2
        column38.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column38.Header.VisiblePosition = 3
        column38.Hidden = True
        column38.RowLayoutColumnInfo.OriginX = 12
        column38.RowLayoutColumnInfo.OriginY = 0
        column38.RowLayoutColumnInfo.SpanX = 2
        column38.RowLayoutColumnInfo.SpanY = 2
        column39.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column39.Header.VisiblePosition = 4
        column39.RowLayoutColumnInfo.OriginX = 0
        column39.RowLayoutColumnInfo.OriginY = 0
        column39.RowLayoutColumnInfo.ParentGroupIndex = 0
        column39.RowLayoutColumnInfo.ParentGroupKey = "Personal Information"
        column39.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(157, 0)
        column39.RowLayoutColumnInfo.SpanX = 2
        column39.RowLayoutColumnInfo.SpanY = 2
        column40.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column40.Header.VisiblePosition = 5
        column40.RowLayoutColumnInfo.OriginX = 0
        column40.RowLayoutColumnInfo.OriginY = 3
        column40.RowLayoutColumnInfo.ParentGroupIndex = 0
        column40.RowLayoutColumnInfo.ParentGroupKey = "Personal Information"
        column40.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(105, 0)
        column40.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(172, 0)
        column40.RowLayoutColumnInfo.SpanX = 3
        column40.RowLayoutColumnInfo.SpanY = 2
        column41.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column41.Header.VisiblePosition = 6
        column41.RowLayoutColumnInfo.OriginX = 3
        column41.RowLayoutColumnInfo.OriginY = 3
        column41.RowLayoutColumnInfo.ParentGroupIndex = 0
        column41.RowLayoutColumnInfo.ParentGroupKey = "Personal Information"
        column41.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(99, 0)
        column41.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(179, 0)
        column41.RowLayoutColumnInfo.SpanX = 3
        column41.RowLayoutColumnInfo.SpanY = 2
        column42.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column42.Header.VisiblePosition = 7
        column42.RowLayoutColumnInfo.OriginX = 0
        column42.RowLayoutColumnInfo.OriginY = 0
        column42.RowLayoutColumnInfo.ParentGroupIndex = 1
        column42.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column42.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(252, 0)
        column42.RowLayoutColumnInfo.SpanX = 6
        column42.RowLayoutColumnInfo.SpanY = 2
        column43.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column43.Header.VisiblePosition = 8
        column43.RowLayoutColumnInfo.OriginX = 0
        column43.RowLayoutColumnInfo.OriginY = 2
        column43.RowLayoutColumnInfo.ParentGroupIndex = 1
        column43.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column43.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(104, 0)
        column43.RowLayoutColumnInfo.SpanX = 1
        column43.RowLayoutColumnInfo.SpanY = 2
        column44.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column44.Header.VisiblePosition = 9
        column44.RowLayoutColumnInfo.OriginX = 1
        column44.RowLayoutColumnInfo.OriginY = 2
        column44.RowLayoutColumnInfo.ParentGroupIndex = 1
        column44.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column44.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(59, 0)
        column44.RowLayoutColumnInfo.SpanX = 2
        column44.RowLayoutColumnInfo.SpanY = 2
        column45.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column45.Header.VisiblePosition = 10
        column45.RowLayoutColumnInfo.OriginX = 0
        column45.RowLayoutColumnInfo.OriginY = 4
        column45.RowLayoutColumnInfo.ParentGroupIndex = 1
        column45.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column45.RowLayoutColumnInfo.SpanX = 2
        column45.RowLayoutColumnInfo.SpanY = 2
        column46.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column46.Header.VisiblePosition = 11
        column46.RowLayoutColumnInfo.OriginX = 3
        column46.RowLayoutColumnInfo.OriginY = 2
        column46.RowLayoutColumnInfo.ParentGroupIndex = 1
        column46.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column46.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(89, 0)
        column46.RowLayoutColumnInfo.SpanX = 3
        column46.RowLayoutColumnInfo.SpanY = 2
        column47.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column47.Header.VisiblePosition = 12
        column47.RowLayoutColumnInfo.OriginX = 2
        column47.RowLayoutColumnInfo.OriginY = 4
        column47.RowLayoutColumnInfo.ParentGroupIndex = 1
        column47.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column47.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(85, 0)
        column47.RowLayoutColumnInfo.SpanX = 2
        column47.RowLayoutColumnInfo.SpanY = 2
        column48.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column48.Header.VisiblePosition = 13
        column48.RowLayoutColumnInfo.OriginX = 4
        column48.RowLayoutColumnInfo.OriginY = 4
        column48.RowLayoutColumnInfo.ParentGroupIndex = 1
        column48.RowLayoutColumnInfo.ParentGroupKey = "Contact Information"
        column48.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(62, 0)
        column48.RowLayoutColumnInfo.SpanX = 2
        column48.RowLayoutColumnInfo.SpanY = 2
        column49.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column49.Header.VisiblePosition = 14
        column49.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        column49.RowLayoutColumnInfo.OriginX = 0
        column49.RowLayoutColumnInfo.OriginY = 0
        column49.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(101, 144)
        column49.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(140, 0)
        column49.RowLayoutColumnInfo.SpanX = 2
        column49.RowLayoutColumnInfo.SpanY = 15
        column49.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Image
        column50.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column50.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        column50.Header.VisiblePosition = 15
        column50.RowLayoutColumnInfo.OriginX = 0
        column50.RowLayoutColumnInfo.OriginY = 15
        column50.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(0, 56)
        column50.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(351, 0)
        column50.RowLayoutColumnInfo.SpanX = 8
        column50.RowLayoutColumnInfo.SpanY = 8
        column51.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column51.Header.VisiblePosition = 16
        column51.Hidden = True
        column51.RowLayoutColumnInfo.OriginX = 14
        column51.RowLayoutColumnInfo.OriginY = 0
        column51.RowLayoutColumnInfo.SpanX = 2
        column51.RowLayoutColumnInfo.SpanY = 2
        column52.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column52.Header.VisiblePosition = 17
        band2.Columns.AddRange(New Object() {column35, column36, column37, column38, column39, column40, column41, column42, column43, column44, column45, column46, column47, column48, column49, column50, column51, column52})
        resources.ApplyResources(appearance1, "Appearance1")
        grpPersonalInfo2.Header.Appearance = appearance1
        grpPersonalInfo2.Key = "Personal Information"
        grpPersonalInfo2.RowLayoutGroupInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.Top
        grpPersonalInfo2.RowLayoutGroupInfo.OriginX = 2
        grpPersonalInfo2.RowLayoutGroupInfo.OriginY = 0
        grpPersonalInfo2.RowLayoutGroupInfo.PreferredLabelSize = New System.Drawing.Size(242, 0)
        grpPersonalInfo2.RowLayoutGroupInfo.SpanX = 6
        grpPersonalInfo2.RowLayoutGroupInfo.SpanY = 7
        resources.ApplyResources(appearance2, "Appearance2")
        grpContactsInfo2.Header.Appearance = appearance2
        grpContactsInfo2.Key = "Contact Information"
        grpContactsInfo2.RowLayoutGroupInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.Top
        grpContactsInfo2.RowLayoutGroupInfo.OriginX = 2
        grpContactsInfo2.RowLayoutGroupInfo.OriginY = 7
        grpContactsInfo2.RowLayoutGroupInfo.PreferredLabelSize = New System.Drawing.Size(159, 0)
        grpContactsInfo2.RowLayoutGroupInfo.SpanX = 6
        grpContactsInfo2.RowLayoutGroupInfo.SpanY = 8
        band2.Groups.AddRange(New Infragistics.Win.UltraWinGrid.UltraGridGroup() {grpPersonalInfo2, grpContactsInfo2})
        band2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        column53.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column53.Header.VisiblePosition = 0
        column54.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column54.Header.VisiblePosition = 1
        column55.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column55.Header.VisiblePosition = 2
        column56.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column56.Header.VisiblePosition = 3
        column57.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column57.Header.VisiblePosition = 4
        column58.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column58.Header.VisiblePosition = 5
        column59.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column59.Header.VisiblePosition = 6
        column60.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column60.Header.VisiblePosition = 7
        column61.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column61.Header.VisiblePosition = 8
        column62.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column62.Header.VisiblePosition = 9
        column63.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column63.Header.VisiblePosition = 10
        column64.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column64.Header.VisiblePosition = 11
        column65.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column65.Header.VisiblePosition = 12
        column66.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        column66.Header.VisiblePosition = 13
        band4.Columns.AddRange(New Object() {column53, column54, column55, column56, column57, column58, column59, column60, column61, column62, column63, column64, column65, column66})
        Me.ultraGrid2.DisplayLayout.BandsSerializer.Add(band2)
        Me.ultraGrid2.DisplayLayout.BandsSerializer.Add(band4)
        Me.ultraGrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid2.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand
        resources.ApplyResources(Me.ultraGrid2, "ultraGrid2")
        Me.ultraGrid2.Name = "ultraGrid2"
        '
        'ultraTabControl1
        '
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        ultraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(ultraTab1, "ultraTab1")
        ultraTab1.ForceApplyResources = ""
        ultraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(ultraTab2, "ultraTab2")
        ultraTab2.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {ultraTab1, ultraTab2})
        Me.ultraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'employeesTableAdapter1
        '
        Me.employeesTableAdapter1.ClearBeforeFill = True
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'ordersTableAdapter1
        '
        Me.ordersTableAdapter1.ClearBeforeFill = True
        '
        'frmRowLayoutGroups
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ultraTabControl1)
        Me.Controls.Add(Me.btnTitle)
        Me.Controls.Add(Me.lblDescription)
        Me.Name = "frmRowLayoutGroups"
        Me.ultraTabPageControl1.ResumeLayout(False)
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsEmployees1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        CType(Me.ultraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents dsEmployees1 As dsEmployees
    Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ultraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Private WithEvents employeesTableAdapter1 As SamplesExplorer.dsEmployeesTableAdapters.EmployeesTableAdapter
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents ordersTableAdapter1 As SamplesExplorer.dsEmployeesTableAdapters.OrdersTableAdapter

End Class
End Namespace
