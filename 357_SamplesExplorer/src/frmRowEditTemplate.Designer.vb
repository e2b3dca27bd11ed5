Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRowEditTemplate
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	' NOTE: The following procedure is required by the Windows Form Designer
	' It can be modified using the Windows Form Designer.  
	' Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRowEditTemplate))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Employees", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastName")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FirstName")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TitleOfCourtesy")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BirthDate")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HireDate")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Address")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("City")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Region")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostalCode")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Country")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HomePhone")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Extension")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Photo")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Notes")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReportsTo")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Employees_Orders")
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Employees_Orders", 0)
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CustomerID")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeID")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDate")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RequiredDate")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShippedDate")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipVia")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Freight")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipName")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipAddress")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipCity")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipRegion")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipPostalCode")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipCountry")
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Employees", -1)
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeID")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastName")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FirstName")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TitleOfCourtesy")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BirthDate")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HireDate")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Address")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("City")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Region")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostalCode")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Country")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HomePhone")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Extension")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Photo")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Notes")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReportsTo")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Employees_Orders")
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Employees_Orders", 0)
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CustomerID")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeID")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDate")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RequiredDate")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShippedDate")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipVia")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Freight")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipName")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipAddress")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipCity")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipRegion")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipPostalCode")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShipCountry")
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.retEmployees = New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate()
        Me.ugbEmployeePersonalInfo = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblTitleOfCourtesy1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblLastName1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpLastName1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblFirstName1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpFirstName1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugcpTitleOfCourtesy1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblTitle1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpTitle1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblBirthDate1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpHireDate1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugcpBirthDate1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblHireDate1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugbEmployeeAddress = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblAddress1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpAddress1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblCity1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpCity1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblRegion1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpRegion1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblPostalCode1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpExtension1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugcpPostalCode1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblExtension1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCountry1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpHomePhone1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugcpCountry1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblHomePhone1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpReportsTo1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblReportsTo1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpPhoto1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugcpNotes1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblNotes1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblEmployeeID1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpEmployeeID1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.btnOK1 = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel1 = New Infragistics.Win.Misc.UltraButton()
        Me.retOrders = New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate()
        Me.ugbOrderShipping = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblShipVia1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpShipVia1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblFreight1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpShipCountry1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugcpFreight1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblShipCountry1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShipName1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpShipPostalCode1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugcpShipName1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblShipPostalCode1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShipAddress1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpShipRegion1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugcpShipAddress1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblShipRegion1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShipCity1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpShipCity1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugbOrderDates = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblOrderDate1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpOrderDate1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblRequiredDate1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpRequiredDate1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.lblShippedDate1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ugcpShippedDate1 = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
        Me.ugbOrderEmployee = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblEmployeesTitleOfCourtesy1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblEmployeesLastName1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblEmployeesFirstName1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblEmployeesTitle1 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnOK2 = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel2 = New Infragistics.Win.Misc.UltraButton()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.uddReportsTo = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.bsEmployees = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsEmployees1 = New SamplesExplorer.dsEmployees()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.splitter1 = New System.Windows.Forms.Splitter()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.lvUITypes = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.cboDisplayMode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblDisplayMode = New Infragistics.Win.Misc.UltraLabel()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.btnTitle = New System.Windows.Forms.Button()
        CType(Me.retEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.retEmployees.SuspendLayout()
        CType(Me.ugbEmployeePersonalInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbEmployeePersonalInfo.SuspendLayout()
        CType(Me.ugbEmployeeAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbEmployeeAddress.SuspendLayout()
        CType(Me.retOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.retOrders.SuspendLayout()
        CType(Me.ugbOrderShipping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbOrderShipping.SuspendLayout()
        CType(Me.ugbOrderDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbOrderDates.SuspendLayout()
        CType(Me.ugbOrderEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbOrderEmployee.SuspendLayout()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.uddReportsTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsEmployees1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.lvUITypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDisplayMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'retEmployees
        '
        Me.retEmployees.BandHierarchyLevel = 0
        Me.retEmployees.BandKey = "Employees"
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("EmployeeID", GetType(Integer), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("LastName", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("FirstName", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Title", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("TitleOfCourtesy", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("BirthDate", GetType(Date), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("HireDate", GetType(Date), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Address", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("City", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Region", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("PostalCode", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Country", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("HomePhone", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Extension", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Photo", GetType(Byte()), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Notes", GetType(String), "Employees", 0))
        Me.retEmployees.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ReportsTo", GetType(Integer), "Employees", 0))
        Me.retEmployees.Controls.Add(Me.ugbEmployeePersonalInfo)
        Me.retEmployees.Controls.Add(Me.ugbEmployeeAddress)
        Me.retEmployees.Controls.Add(Me.ugcpReportsTo1)
        Me.retEmployees.Controls.Add(Me.lblReportsTo1)
        Me.retEmployees.Controls.Add(Me.ugcpPhoto1)
        Me.retEmployees.Controls.Add(Me.ugcpNotes1)
        Me.retEmployees.Controls.Add(Me.lblNotes1)
        Me.retEmployees.Controls.Add(Me.lblEmployeeID1)
        Me.retEmployees.Controls.Add(Me.ugcpEmployeeID1)
        Me.retEmployees.Controls.Add(Me.btnOK1)
        Me.retEmployees.Controls.Add(Me.btnCancel1)
        Me.retEmployees.DialogSettings.AcceptButton = Me.btnOK1
        Me.retEmployees.DialogSettings.CancelButton = Me.btnCancel1
        resources.ApplyResources(Me.retEmployees, "retEmployees")
        Me.retEmployees.Name = "retEmployees"
        '
        'ugbEmployeePersonalInfo
        '
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.lblTitleOfCourtesy1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.lblLastName1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.ugcpLastName1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.lblFirstName1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.ugcpFirstName1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.ugcpTitleOfCourtesy1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.lblTitle1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.ugcpTitle1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.lblBirthDate1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.ugcpHireDate1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.ugcpBirthDate1)
        Me.ugbEmployeePersonalInfo.Controls.Add(Me.lblHireDate1)
        resources.ApplyResources(Me.ugbEmployeePersonalInfo, "ugbEmployeePersonalInfo")
        Me.ugbEmployeePersonalInfo.Name = "ugbEmployeePersonalInfo"
        Me.ugbEmployeePersonalInfo.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblTitleOfCourtesy1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.lblTitleOfCourtesy1.Appearance = Appearance1
        resources.ApplyResources(Me.lblTitleOfCourtesy1, "lblTitleOfCourtesy1")
        Me.lblTitleOfCourtesy1.Name = "lblTitleOfCourtesy1"
        Me.lblTitleOfCourtesy1.Tag = "TitleOfCourtesy"
        '
        'lblLastName1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.lblLastName1.Appearance = Appearance2
        resources.ApplyResources(Me.lblLastName1, "lblLastName1")
        Me.lblLastName1.Name = "lblLastName1"
        Me.lblLastName1.Tag = "LastName"
        '
        'ugcpLastName1
        '
        Me.ugcpLastName1.ColumnKey = "LastName"
        resources.ApplyResources(Me.ugcpLastName1, "ugcpLastName1")
        Me.ugcpLastName1.Name = "ugcpLastName1"
        '
        'lblFirstName1
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.lblFirstName1.Appearance = Appearance3
        resources.ApplyResources(Me.lblFirstName1, "lblFirstName1")
        Me.lblFirstName1.Name = "lblFirstName1"
        Me.lblFirstName1.Tag = "FirstName"
        '
        'ugcpFirstName1
        '
        Me.ugcpFirstName1.ColumnKey = "FirstName"
        resources.ApplyResources(Me.ugcpFirstName1, "ugcpFirstName1")
        Me.ugcpFirstName1.Name = "ugcpFirstName1"
        '
        'ugcpTitleOfCourtesy1
        '
        Me.ugcpTitleOfCourtesy1.ColumnKey = "TitleOfCourtesy"
        resources.ApplyResources(Me.ugcpTitleOfCourtesy1, "ugcpTitleOfCourtesy1")
        Me.ugcpTitleOfCourtesy1.Name = "ugcpTitleOfCourtesy1"
        '
        'lblTitle1
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle1.Appearance = Appearance4
        resources.ApplyResources(Me.lblTitle1, "lblTitle1")
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Tag = "Title"
        '
        'ugcpTitle1
        '
        Me.ugcpTitle1.ColumnKey = "Title"
        resources.ApplyResources(Me.ugcpTitle1, "ugcpTitle1")
        Me.ugcpTitle1.Name = "ugcpTitle1"
        '
        'lblBirthDate1
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.lblBirthDate1.Appearance = Appearance5
        resources.ApplyResources(Me.lblBirthDate1, "lblBirthDate1")
        Me.lblBirthDate1.Name = "lblBirthDate1"
        Me.lblBirthDate1.Tag = "BirthDate"
        '
        'ugcpHireDate1
        '
        Me.ugcpHireDate1.ColumnKey = "HireDate"
        resources.ApplyResources(Me.ugcpHireDate1, "ugcpHireDate1")
        Me.ugcpHireDate1.Name = "ugcpHireDate1"
        '
        'ugcpBirthDate1
        '
        Me.ugcpBirthDate1.ColumnKey = "BirthDate"
        resources.ApplyResources(Me.ugcpBirthDate1, "ugcpBirthDate1")
        Me.ugcpBirthDate1.Name = "ugcpBirthDate1"
        '
        'lblHireDate1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.lblHireDate1.Appearance = Appearance6
        resources.ApplyResources(Me.lblHireDate1, "lblHireDate1")
        Me.lblHireDate1.Name = "lblHireDate1"
        Me.lblHireDate1.Tag = "HireDate"
        '
        'ugbEmployeeAddress
        '
        Me.ugbEmployeeAddress.Controls.Add(Me.lblAddress1)
        Me.ugbEmployeeAddress.Controls.Add(Me.ugcpAddress1)
        Me.ugbEmployeeAddress.Controls.Add(Me.lblCity1)
        Me.ugbEmployeeAddress.Controls.Add(Me.ugcpCity1)
        Me.ugbEmployeeAddress.Controls.Add(Me.lblRegion1)
        Me.ugbEmployeeAddress.Controls.Add(Me.ugcpRegion1)
        Me.ugbEmployeeAddress.Controls.Add(Me.lblPostalCode1)
        Me.ugbEmployeeAddress.Controls.Add(Me.ugcpExtension1)
        Me.ugbEmployeeAddress.Controls.Add(Me.ugcpPostalCode1)
        Me.ugbEmployeeAddress.Controls.Add(Me.lblExtension1)
        Me.ugbEmployeeAddress.Controls.Add(Me.lblCountry1)
        Me.ugbEmployeeAddress.Controls.Add(Me.ugcpHomePhone1)
        Me.ugbEmployeeAddress.Controls.Add(Me.ugcpCountry1)
        Me.ugbEmployeeAddress.Controls.Add(Me.lblHomePhone1)
        resources.ApplyResources(Me.ugbEmployeeAddress, "ugbEmployeeAddress")
        Me.ugbEmployeeAddress.Name = "ugbEmployeeAddress"
        Me.ugbEmployeeAddress.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblAddress1
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress1.Appearance = Appearance7
        resources.ApplyResources(Me.lblAddress1, "lblAddress1")
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Tag = "Address"
        '
        'ugcpAddress1
        '
        Me.ugcpAddress1.ColumnKey = "Address"
        resources.ApplyResources(Me.ugcpAddress1, "ugcpAddress1")
        Me.ugcpAddress1.Name = "ugcpAddress1"
        '
        'lblCity1
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.lblCity1.Appearance = Appearance8
        resources.ApplyResources(Me.lblCity1, "lblCity1")
        Me.lblCity1.Name = "lblCity1"
        Me.lblCity1.Tag = "City"
        '
        'ugcpCity1
        '
        Me.ugcpCity1.ColumnKey = "City"
        resources.ApplyResources(Me.ugcpCity1, "ugcpCity1")
        Me.ugcpCity1.Name = "ugcpCity1"
        '
        'lblRegion1
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.lblRegion1.Appearance = Appearance9
        resources.ApplyResources(Me.lblRegion1, "lblRegion1")
        Me.lblRegion1.Name = "lblRegion1"
        Me.lblRegion1.Tag = "Region"
        '
        'ugcpRegion1
        '
        Me.ugcpRegion1.ColumnKey = "Region"
        resources.ApplyResources(Me.ugcpRegion1, "ugcpRegion1")
        Me.ugcpRegion1.Name = "ugcpRegion1"
        '
        'lblPostalCode1
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.lblPostalCode1.Appearance = Appearance10
        resources.ApplyResources(Me.lblPostalCode1, "lblPostalCode1")
        Me.lblPostalCode1.Name = "lblPostalCode1"
        Me.lblPostalCode1.Tag = "PostalCode"
        '
        'ugcpExtension1
        '
        Me.ugcpExtension1.ColumnKey = "Extension"
        resources.ApplyResources(Me.ugcpExtension1, "ugcpExtension1")
        Me.ugcpExtension1.Name = "ugcpExtension1"
        '
        'ugcpPostalCode1
        '
        Me.ugcpPostalCode1.ColumnKey = "PostalCode"
        resources.ApplyResources(Me.ugcpPostalCode1, "ugcpPostalCode1")
        Me.ugcpPostalCode1.Name = "ugcpPostalCode1"
        '
        'lblExtension1
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.lblExtension1.Appearance = Appearance11
        resources.ApplyResources(Me.lblExtension1, "lblExtension1")
        Me.lblExtension1.Name = "lblExtension1"
        Me.lblExtension1.Tag = "Extension"
        '
        'lblCountry1
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.lblCountry1.Appearance = Appearance12
        resources.ApplyResources(Me.lblCountry1, "lblCountry1")
        Me.lblCountry1.Name = "lblCountry1"
        Me.lblCountry1.Tag = "Country"
        '
        'ugcpHomePhone1
        '
        Me.ugcpHomePhone1.ColumnKey = "HomePhone"
        resources.ApplyResources(Me.ugcpHomePhone1, "ugcpHomePhone1")
        Me.ugcpHomePhone1.Name = "ugcpHomePhone1"
        '
        'ugcpCountry1
        '
        Me.ugcpCountry1.ColumnKey = "Country"
        resources.ApplyResources(Me.ugcpCountry1, "ugcpCountry1")
        Me.ugcpCountry1.Name = "ugcpCountry1"
        '
        'lblHomePhone1
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.lblHomePhone1.Appearance = Appearance13
        resources.ApplyResources(Me.lblHomePhone1, "lblHomePhone1")
        Me.lblHomePhone1.Name = "lblHomePhone1"
        Me.lblHomePhone1.Tag = "HomePhone"
        '
        'ugcpReportsTo1
        '
        Me.ugcpReportsTo1.ColumnKey = "ReportsTo"
        resources.ApplyResources(Me.ugcpReportsTo1, "ugcpReportsTo1")
        Me.ugcpReportsTo1.Name = "ugcpReportsTo1"
        '
        'lblReportsTo1
        '
        resources.ApplyResources(Me.lblReportsTo1, "lblReportsTo1")
        Me.lblReportsTo1.Name = "lblReportsTo1"
        Me.lblReportsTo1.Tag = "ReportsTo"
        '
        'ugcpPhoto1
        '
        Me.ugcpPhoto1.ColumnKey = "Photo"
        resources.ApplyResources(Me.ugcpPhoto1, "ugcpPhoto1")
        Me.ugcpPhoto1.Name = "ugcpPhoto1"
        '
        'ugcpNotes1
        '
        Me.ugcpNotes1.ColumnKey = "Notes"
        resources.ApplyResources(Me.ugcpNotes1, "ugcpNotes1")
        Me.ugcpNotes1.Name = "ugcpNotes1"
        '
        'lblNotes1
        '
        resources.ApplyResources(Me.lblNotes1, "lblNotes1")
        Me.lblNotes1.Name = "lblNotes1"
        Me.lblNotes1.Tag = "Notes"
        '
        'lblEmployeeID1
        '
        resources.ApplyResources(Me.lblEmployeeID1, "lblEmployeeID1")
        Me.lblEmployeeID1.Name = "lblEmployeeID1"
        Me.lblEmployeeID1.Tag = "EmployeeID"
        '
        'ugcpEmployeeID1
        '
        Me.ugcpEmployeeID1.ColumnKey = "EmployeeID"
        resources.ApplyResources(Me.ugcpEmployeeID1, "ugcpEmployeeID1")
        Me.ugcpEmployeeID1.Name = "ugcpEmployeeID1"
        '
        'btnOK1
        '
        resources.ApplyResources(Me.btnOK1, "btnOK1")
        Me.btnOK1.Name = "btnOK1"
        '
        'btnCancel1
        '
        resources.ApplyResources(Me.btnCancel1, "btnCancel1")
        Me.btnCancel1.Name = "btnCancel1"
        '
        'retOrders
        '
        Me.retOrders.BandHierarchyLevel = 1
        Me.retOrders.BandKey = "Employees_Orders"
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("OrderID", GetType(Integer), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("CustomerID", GetType(String), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("EmployeeID", GetType(Integer), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("OrderDate", GetType(Date), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("RequiredDate", GetType(Date), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ShippedDate", GetType(Date), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ShipVia", GetType(Integer), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Freight", GetType(Decimal), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ShipName", GetType(String), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ShipAddress", GetType(String), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ShipCity", GetType(String), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ShipRegion", GetType(String), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ShipPostalCode", GetType(String), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ShipCountry", GetType(String), "Employees_Orders", 1))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("EmployeeID", GetType(Integer), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("LastName", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("FirstName", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Title", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("TitleOfCourtesy", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("BirthDate", GetType(Date), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("HireDate", GetType(Date), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Address", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("City", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Region", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("PostalCode", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Country", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("HomePhone", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Extension", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Photo", GetType(Byte()), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Notes", GetType(String), "Employees", 0))
        Me.retOrders.ColumnData.Add(New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("ReportsTo", GetType(Integer), "Employees", 0))
        Me.retOrders.Controls.Add(Me.ugbOrderShipping)
        Me.retOrders.Controls.Add(Me.ugbOrderDates)
        Me.retOrders.Controls.Add(Me.ugbOrderEmployee)
        Me.retOrders.Controls.Add(Me.btnOK2)
        Me.retOrders.Controls.Add(Me.btnCancel2)
        Me.retOrders.DialogSettings.AcceptButton = Me.btnOK2
        Me.retOrders.DialogSettings.CancelButton = Me.btnCancel2
        resources.ApplyResources(Me.retOrders, "retOrders")
        Me.retOrders.Name = "retOrders"
        '
        'ugbOrderShipping
        '
        Me.ugbOrderShipping.Controls.Add(Me.lblShipVia1)
        Me.ugbOrderShipping.Controls.Add(Me.ugcpShipVia1)
        Me.ugbOrderShipping.Controls.Add(Me.lblFreight1)
        Me.ugbOrderShipping.Controls.Add(Me.ugcpShipCountry1)
        Me.ugbOrderShipping.Controls.Add(Me.ugcpFreight1)
        Me.ugbOrderShipping.Controls.Add(Me.lblShipCountry1)
        Me.ugbOrderShipping.Controls.Add(Me.lblShipName1)
        Me.ugbOrderShipping.Controls.Add(Me.ugcpShipPostalCode1)
        Me.ugbOrderShipping.Controls.Add(Me.ugcpShipName1)
        Me.ugbOrderShipping.Controls.Add(Me.lblShipPostalCode1)
        Me.ugbOrderShipping.Controls.Add(Me.lblShipAddress1)
        Me.ugbOrderShipping.Controls.Add(Me.ugcpShipRegion1)
        Me.ugbOrderShipping.Controls.Add(Me.ugcpShipAddress1)
        Me.ugbOrderShipping.Controls.Add(Me.lblShipRegion1)
        Me.ugbOrderShipping.Controls.Add(Me.lblShipCity1)
        Me.ugbOrderShipping.Controls.Add(Me.ugcpShipCity1)
        resources.ApplyResources(Me.ugbOrderShipping, "ugbOrderShipping")
        Me.ugbOrderShipping.Name = "ugbOrderShipping"
        Me.ugbOrderShipping.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblShipVia1
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.lblShipVia1.Appearance = Appearance14
        resources.ApplyResources(Me.lblShipVia1, "lblShipVia1")
        Me.lblShipVia1.Name = "lblShipVia1"
        Me.lblShipVia1.Tag = "ShipVia"
        '
        'ugcpShipVia1
        '
        Me.ugcpShipVia1.ColumnKey = "ShipVia"
        resources.ApplyResources(Me.ugcpShipVia1, "ugcpShipVia1")
        Me.ugcpShipVia1.Name = "ugcpShipVia1"
        '
        'lblFreight1
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.lblFreight1.Appearance = Appearance15
        resources.ApplyResources(Me.lblFreight1, "lblFreight1")
        Me.lblFreight1.Name = "lblFreight1"
        Me.lblFreight1.Tag = "Freight"
        '
        'ugcpShipCountry1
        '
        Me.ugcpShipCountry1.ColumnKey = "ShipCountry"
        resources.ApplyResources(Me.ugcpShipCountry1, "ugcpShipCountry1")
        Me.ugcpShipCountry1.Name = "ugcpShipCountry1"
        '
        'ugcpFreight1
        '
        Me.ugcpFreight1.ColumnKey = "Freight"
        resources.ApplyResources(Me.ugcpFreight1, "ugcpFreight1")
        Me.ugcpFreight1.Name = "ugcpFreight1"
        '
        'lblShipCountry1
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.lblShipCountry1.Appearance = Appearance16
        resources.ApplyResources(Me.lblShipCountry1, "lblShipCountry1")
        Me.lblShipCountry1.Name = "lblShipCountry1"
        Me.lblShipCountry1.Tag = "ShipCountry"
        '
        'lblShipName1
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.lblShipName1.Appearance = Appearance17
        resources.ApplyResources(Me.lblShipName1, "lblShipName1")
        Me.lblShipName1.Name = "lblShipName1"
        Me.lblShipName1.Tag = "ShipName"
        '
        'ugcpShipPostalCode1
        '
        Me.ugcpShipPostalCode1.ColumnKey = "ShipPostalCode"
        resources.ApplyResources(Me.ugcpShipPostalCode1, "ugcpShipPostalCode1")
        Me.ugcpShipPostalCode1.Name = "ugcpShipPostalCode1"
        '
        'ugcpShipName1
        '
        Me.ugcpShipName1.ColumnKey = "ShipName"
        resources.ApplyResources(Me.ugcpShipName1, "ugcpShipName1")
        Me.ugcpShipName1.Name = "ugcpShipName1"
        '
        'lblShipPostalCode1
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.lblShipPostalCode1.Appearance = Appearance18
        resources.ApplyResources(Me.lblShipPostalCode1, "lblShipPostalCode1")
        Me.lblShipPostalCode1.Name = "lblShipPostalCode1"
        Me.lblShipPostalCode1.Tag = "ShipPostalCode"
        '
        'lblShipAddress1
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.lblShipAddress1.Appearance = Appearance19
        resources.ApplyResources(Me.lblShipAddress1, "lblShipAddress1")
        Me.lblShipAddress1.Name = "lblShipAddress1"
        Me.lblShipAddress1.Tag = "ShipAddress"
        '
        'ugcpShipRegion1
        '
        Me.ugcpShipRegion1.ColumnKey = "ShipRegion"
        resources.ApplyResources(Me.ugcpShipRegion1, "ugcpShipRegion1")
        Me.ugcpShipRegion1.Name = "ugcpShipRegion1"
        '
        'ugcpShipAddress1
        '
        Me.ugcpShipAddress1.ColumnKey = "ShipAddress"
        resources.ApplyResources(Me.ugcpShipAddress1, "ugcpShipAddress1")
        Me.ugcpShipAddress1.Name = "ugcpShipAddress1"
        '
        'lblShipRegion1
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.lblShipRegion1.Appearance = Appearance20
        resources.ApplyResources(Me.lblShipRegion1, "lblShipRegion1")
        Me.lblShipRegion1.Name = "lblShipRegion1"
        Me.lblShipRegion1.Tag = "ShipRegion"
        '
        'lblShipCity1
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.lblShipCity1.Appearance = Appearance21
        resources.ApplyResources(Me.lblShipCity1, "lblShipCity1")
        Me.lblShipCity1.Name = "lblShipCity1"
        Me.lblShipCity1.Tag = "ShipCity"
        '
        'ugcpShipCity1
        '
        Me.ugcpShipCity1.ColumnKey = "ShipCity"
        resources.ApplyResources(Me.ugcpShipCity1, "ugcpShipCity1")
        Me.ugcpShipCity1.Name = "ugcpShipCity1"
        '
        'ugbOrderDates
        '
        Me.ugbOrderDates.Controls.Add(Me.lblOrderDate1)
        Me.ugbOrderDates.Controls.Add(Me.ugcpOrderDate1)
        Me.ugbOrderDates.Controls.Add(Me.lblRequiredDate1)
        Me.ugbOrderDates.Controls.Add(Me.ugcpRequiredDate1)
        Me.ugbOrderDates.Controls.Add(Me.lblShippedDate1)
        Me.ugbOrderDates.Controls.Add(Me.ugcpShippedDate1)
        resources.ApplyResources(Me.ugbOrderDates, "ugbOrderDates")
        Me.ugbOrderDates.Name = "ugbOrderDates"
        Me.ugbOrderDates.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblOrderDate1
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.lblOrderDate1.Appearance = Appearance22
        resources.ApplyResources(Me.lblOrderDate1, "lblOrderDate1")
        Me.lblOrderDate1.Name = "lblOrderDate1"
        Me.lblOrderDate1.Tag = "OrderDate"
        '
        'ugcpOrderDate1
        '
        Me.ugcpOrderDate1.ColumnKey = "OrderDate"
        resources.ApplyResources(Me.ugcpOrderDate1, "ugcpOrderDate1")
        Me.ugcpOrderDate1.Name = "ugcpOrderDate1"
        '
        'lblRequiredDate1
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.lblRequiredDate1.Appearance = Appearance23
        resources.ApplyResources(Me.lblRequiredDate1, "lblRequiredDate1")
        Me.lblRequiredDate1.Name = "lblRequiredDate1"
        Me.lblRequiredDate1.Tag = "RequiredDate"
        '
        'ugcpRequiredDate1
        '
        Me.ugcpRequiredDate1.ColumnKey = "RequiredDate"
        resources.ApplyResources(Me.ugcpRequiredDate1, "ugcpRequiredDate1")
        Me.ugcpRequiredDate1.Name = "ugcpRequiredDate1"
        '
        'lblShippedDate1
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.lblShippedDate1.Appearance = Appearance24
        resources.ApplyResources(Me.lblShippedDate1, "lblShippedDate1")
        Me.lblShippedDate1.Name = "lblShippedDate1"
        Me.lblShippedDate1.Tag = "ShippedDate"
        '
        'ugcpShippedDate1
        '
        Me.ugcpShippedDate1.ColumnKey = "ShippedDate"
        resources.ApplyResources(Me.ugcpShippedDate1, "ugcpShippedDate1")
        Me.ugcpShippedDate1.Name = "ugcpShippedDate1"
        '
        'ugbOrderEmployee
        '
        Me.ugbOrderEmployee.Controls.Add(Me.lblEmployeesTitleOfCourtesy1)
        Me.ugbOrderEmployee.Controls.Add(Me.lblEmployeesLastName1)
        Me.ugbOrderEmployee.Controls.Add(Me.lblEmployeesFirstName1)
        Me.ugbOrderEmployee.Controls.Add(Me.lblEmployeesTitle1)
        resources.ApplyResources(Me.ugbOrderEmployee, "ugbOrderEmployee")
        Me.ugbOrderEmployee.Name = "ugbOrderEmployee"
        Me.ugbOrderEmployee.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblEmployeesTitleOfCourtesy1
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployeesTitleOfCourtesy1.Appearance = Appearance25
        Me.lblEmployeesTitleOfCourtesy1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.retOrders, "Employees.TitleOfCourtesy", True))
        resources.ApplyResources(Me.lblEmployeesTitleOfCourtesy1, "lblEmployeesTitleOfCourtesy1")
        Me.lblEmployeesTitleOfCourtesy1.Name = "lblEmployeesTitleOfCourtesy1"
        Me.lblEmployeesTitleOfCourtesy1.Tag = "Employees.TitleOfCourtesy"
        '
        'lblEmployeesLastName1
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployeesLastName1.Appearance = Appearance26
        Me.lblEmployeesLastName1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.retOrders, "Employees.LastName", True))
        resources.ApplyResources(Me.lblEmployeesLastName1, "lblEmployeesLastName1")
        Me.lblEmployeesLastName1.Name = "lblEmployeesLastName1"
        Me.lblEmployeesLastName1.Tag = "Employees.LastName"
        '
        'lblEmployeesFirstName1
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployeesFirstName1.Appearance = Appearance27
        Me.lblEmployeesFirstName1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.retOrders, "Employees.FirstName", True))
        resources.ApplyResources(Me.lblEmployeesFirstName1, "lblEmployeesFirstName1")
        Me.lblEmployeesFirstName1.Name = "lblEmployeesFirstName1"
        Me.lblEmployeesFirstName1.Tag = "Employees.FirstName"
        '
        'lblEmployeesTitle1
        '
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployeesTitle1.Appearance = Appearance28
        Me.lblEmployeesTitle1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.retOrders, "Employees.Title", True))
        resources.ApplyResources(Me.lblEmployeesTitle1, "lblEmployeesTitle1")
        Me.lblEmployeesTitle1.Name = "lblEmployeesTitle1"
        Me.lblEmployeesTitle1.Tag = "Employees.Title"
        '
        'btnOK2
        '
        resources.ApplyResources(Me.btnOK2, "btnOK2")
        Me.btnOK2.Name = "btnOK2"
        '
        'btnCancel2
        '
        resources.ApplyResources(Me.btnCancel2, "btnCancel2")
        Me.btnCancel2.Name = "btnCancel2"
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.uddReportsTo)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraGrid1)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'uddReportsTo
        '
        Me.uddReportsTo.DataMember = "Employees"
        Me.uddReportsTo.DataSource = Me.bsEmployees
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn12.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn13.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn14.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn15.Header.VisiblePosition = 14
        UltraGridColumn16.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn17.Header.VisiblePosition = 16
        UltraGridColumn18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn18.Header.VisiblePosition = 17
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18})
        UltraGridColumn19.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn19.Header.VisiblePosition = 0
        UltraGridColumn20.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn20.Header.VisiblePosition = 1
        UltraGridColumn21.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn21.Header.VisiblePosition = 2
        UltraGridColumn22.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn22.Header.VisiblePosition = 3
        UltraGridColumn23.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn23.Header.VisiblePosition = 4
        UltraGridColumn24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn24.Header.VisiblePosition = 5
        UltraGridColumn25.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn25.Header.VisiblePosition = 6
        UltraGridColumn26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn26.Header.VisiblePosition = 7
        UltraGridColumn27.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn27.Header.VisiblePosition = 8
        UltraGridColumn28.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn28.Header.VisiblePosition = 9
        UltraGridColumn29.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn29.Header.VisiblePosition = 10
        UltraGridColumn30.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn30.Header.VisiblePosition = 11
        UltraGridColumn31.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn31.Header.VisiblePosition = 12
        UltraGridColumn32.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn32.Header.VisiblePosition = 13
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32})
        Me.uddReportsTo.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.uddReportsTo.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        resources.ApplyResources(Me.uddReportsTo, "uddReportsTo")
        Me.uddReportsTo.Name = "uddReportsTo"
        Me.uddReportsTo.ValueMember = "EmployeeID"
        '
        'bsEmployees
        '
        Me.bsEmployees.DataSource = Me.dsEmployees1
        Me.bsEmployees.Position = 0
        '
        'dsEmployees1
        '
        Me.dsEmployees1.DataSetName = "dsEmployees"
        Me.dsEmployees1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ultraGrid1
        '
        Me.ultraGrid1.DataMember = "Employees"
        Me.ultraGrid1.DataSource = Me.bsEmployees
        UltraGridColumn33.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn33.Header.VisiblePosition = 0
        UltraGridColumn34.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn34.Header.VisiblePosition = 1
        UltraGridColumn35.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn35.Header.VisiblePosition = 2
        UltraGridColumn36.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn36.Header.VisiblePosition = 3
        UltraGridColumn37.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn37.Header.VisiblePosition = 4
        UltraGridColumn38.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn38.Header.VisiblePosition = 5
        UltraGridColumn39.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn39.Header.VisiblePosition = 6
        UltraGridColumn40.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn40.Header.VisiblePosition = 7
        UltraGridColumn41.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn41.Header.VisiblePosition = 8
        UltraGridColumn42.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn42.Header.VisiblePosition = 9
        UltraGridColumn43.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn43.Header.VisiblePosition = 10
        UltraGridColumn44.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn44.Header.VisiblePosition = 11
        UltraGridColumn45.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn45.Header.VisiblePosition = 12
        UltraGridColumn46.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn46.Header.VisiblePosition = 13
        UltraGridColumn47.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn47.Header.VisiblePosition = 14
        UltraGridColumn48.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn48.Header.VisiblePosition = 15
        UltraGridColumn49.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn49.Header.VisiblePosition = 16
        UltraGridColumn50.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn50.Header.VisiblePosition = 17
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50})
        UltraGridBand3.RowEditTemplate = Me.retEmployees
        UltraGridColumn51.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn51.Header.VisiblePosition = 0
        UltraGridColumn52.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn52.Header.VisiblePosition = 1
        UltraGridColumn53.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn53.Header.VisiblePosition = 2
        UltraGridColumn54.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn54.Header.VisiblePosition = 3
        UltraGridColumn55.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn55.Header.VisiblePosition = 4
        UltraGridColumn56.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn56.Header.VisiblePosition = 5
        UltraGridColumn57.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn57.Header.VisiblePosition = 6
        UltraGridColumn58.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn58.Header.VisiblePosition = 7
        UltraGridColumn59.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn59.Header.VisiblePosition = 8
        UltraGridColumn60.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn60.Header.VisiblePosition = 9
        UltraGridColumn61.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn61.Header.VisiblePosition = 10
        UltraGridColumn62.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn62.Header.VisiblePosition = 11
        UltraGridColumn63.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn63.Header.VisiblePosition = 12
        UltraGridColumn64.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn64.Header.VisiblePosition = 13
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64})
        UltraGridBand4.RowEditTemplate = Me.retOrders
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ultraGrid1.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Synchronized
        Me.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.retEmployees)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraLabel1)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraTabPageControl3
        '
        Me.ultraTabPageControl3.Controls.Add(Me.retOrders)
        Me.ultraTabPageControl3.Controls.Add(Me.ultraLabel2)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ultraTabControl1
        '
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl3)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        UltraTab14.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab14, "ultraTab1")
        UltraTab14.ForceApplyResources = ""
        UltraTab15.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab15, "ultraTab2")
        UltraTab15.ForceApplyResources = ""
        UltraTab16.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab16, "ultraTab3")
        UltraTab16.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab14, UltraTab15, UltraTab16})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.ultraLabel3)
        Me.panel2.Controls.Add(Me.lvUITypes)
        Me.panel2.Controls.Add(Me.cboDisplayMode)
        Me.panel2.Controls.Add(Me.lblDisplayMode)
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Name = "panel2"
        '
        'lvUITypes
        '
        resources.ApplyResources(Me.lvUITypes, "lvUITypes")
        Me.lvUITypes.Name = "lvUITypes"
        Me.lvUITypes.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lvUITypes.ViewSettingsList.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lvUITypes.ViewSettingsList.MultiColumn = False
        '
        'cboDisplayMode
        '
        resources.ApplyResources(Me.cboDisplayMode, "cboDisplayMode")
        Me.cboDisplayMode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDisplayMode.Name = "cboDisplayMode"
        '
        'lblDisplayMode
        '
        resources.ApplyResources(Me.lblDisplayMode, "lblDisplayMode")
        Me.lblDisplayMode.Name = "lblDisplayMode"
        '
        'panel1
        '
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Controls.Add(Me.ultraTabControl1)
        Me.panel1.Controls.Add(Me.splitter1)
        Me.panel1.Controls.Add(Me.panel2)
        Me.panel1.Name = "panel1"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'frmRowEditTemplate
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.btnTitle)
        Me.Name = "frmRowEditTemplate"
        CType(Me.retEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.retEmployees.ResumeLayout(False)
        Me.retEmployees.PerformLayout()
        CType(Me.ugbEmployeePersonalInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbEmployeePersonalInfo.ResumeLayout(False)
        Me.ugbEmployeePersonalInfo.PerformLayout()
        CType(Me.ugbEmployeeAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbEmployeeAddress.ResumeLayout(False)
        Me.ugbEmployeeAddress.PerformLayout()
        CType(Me.retOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.retOrders.ResumeLayout(False)
        CType(Me.ugbOrderShipping, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbOrderShipping.ResumeLayout(False)
        Me.ugbOrderShipping.PerformLayout()
        CType(Me.ugbOrderDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbOrderDates.ResumeLayout(False)
        Me.ugbOrderDates.PerformLayout()
        CType(Me.ugbOrderEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbOrderEmployee.ResumeLayout(False)
        Me.ultraTabPageControl1.ResumeLayout(False)
        CType(Me.uddReportsTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsEmployees1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.ultraTabPageControl3.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.lvUITypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDisplayMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Private WithEvents bsEmployees As System.Windows.Forms.BindingSource
	Private WithEvents dsEmployees1 As SamplesExplorer.dsEmployees
	Private WithEvents retEmployees As Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate
	Private WithEvents ugbEmployeePersonalInfo As Infragistics.Win.Misc.UltraGroupBox
	Private WithEvents lblTitleOfCourtesy1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblLastName1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpLastName1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblFirstName1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpFirstName1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents ugcpTitleOfCourtesy1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblTitle1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpTitle1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblBirthDate1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpHireDate1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents ugcpBirthDate1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblHireDate1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugbEmployeeAddress As Infragistics.Win.Misc.UltraGroupBox
	Private WithEvents lblAddress1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpAddress1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblCity1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpCity1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblRegion1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpRegion1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblPostalCode1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpExtension1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents ugcpPostalCode1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblExtension1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblCountry1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpHomePhone1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents ugcpCountry1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblHomePhone1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpReportsTo1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblReportsTo1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpPhoto1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents ugcpNotes1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblNotes1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblEmployeeID1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpEmployeeID1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents btnOK1 As Infragistics.Win.Misc.UltraButton
	Private WithEvents btnCancel1 As Infragistics.Win.Misc.UltraButton
	Private WithEvents lblOrderDate1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugbOrderEmployee As Infragistics.Win.Misc.UltraGroupBox
	Private WithEvents lblEmployeesTitleOfCourtesy1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents retOrders As Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate
	Private WithEvents ugbOrderShipping As Infragistics.Win.Misc.UltraGroupBox
	Private WithEvents lblShipVia1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpShipVia1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblFreight1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpShipCountry1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents ugcpFreight1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblShipCountry1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblShipName1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpShipPostalCode1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents ugcpShipName1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblShipPostalCode1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblShipAddress1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpShipRegion1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents ugcpShipAddress1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblShipRegion1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblShipCity1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpShipCity1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents ugbOrderDates As Infragistics.Win.Misc.UltraGroupBox
	Private WithEvents ugcpOrderDate1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblRequiredDate1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpRequiredDate1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents lblShippedDate1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents ugcpShippedDate1 As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
	Private WithEvents btnOK2 As Infragistics.Win.Misc.UltraButton
	Private WithEvents btnCancel2 As Infragistics.Win.Misc.UltraButton
	Private WithEvents lblEmployeesLastName1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblEmployeesFirstName1 As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblEmployeesTitle1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents uddReportsTo As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents splitter1 As System.Windows.Forms.Splitter
    Private WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents lvUITypes As Infragistics.Win.UltraWinListView.UltraListView
    Private WithEvents cboDisplayMode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblDisplayMode As Infragistics.Win.Misc.UltraLabel
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnTitle As System.Windows.Forms.Button
End Class
End Namespace
