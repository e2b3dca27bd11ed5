Namespace RealTimeUpdating.RealTimeUpdating
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents ultraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAverageSpeed As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblHiSpeed As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblLoSpeed As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblLeadingDriver As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents cmdNewRace As Infragistics.Win.Misc.UltraButton
    Friend WithEvents coRefreshInterval As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents coMilesInRace As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmdStartStopRace As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Cars", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CarNumber")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DriverName")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CurrentSpeed")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaxSpeed")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FuelCapacity")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MPG")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MilesTraveled")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MilesRemaining", 0)
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FuelRemaining", 1)
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ultraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CarNumber")
        Dim ultraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DriverName")
        Dim ultraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CurrentSpeed")
        Dim ultraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MaxSpeed")
        Dim ultraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FuelCapacity")
        Dim ultraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MPG")
        Dim ultraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MilesTraveled")
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ultraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.label1 = New System.Windows.Forms.Label
        Me.cmdNewRace = New Infragistics.Win.Misc.UltraButton
        Me.coRefreshInterval = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.coMilesInRace = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cmdStartStopRace = New Infragistics.Win.Misc.UltraButton
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.lblAverageSpeed = New Infragistics.Win.Misc.UltraLabel
        Me.lblHiSpeed = New Infragistics.Win.Misc.UltraLabel
        Me.lblLoSpeed = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.lblLeadingDriver = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.splitter1 = New System.Windows.Forms.Splitter
        Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.ultraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.coRefreshInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.coMilesInRace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraExplorerBarContainerControl2
        '
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.label1)
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.cmdNewRace)
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.coRefreshInterval)
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.coMilesInRace)
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.cmdStartStopRace)
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.ultraLabel1)
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.ultraLabel8)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl2, "ultraExplorerBarContainerControl2")
        Me.ultraExplorerBarContainerControl2.Name = "ultraExplorerBarContainerControl2"
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label1.Name = "label1"
        '
        'cmdNewRace
        '
        resources.ApplyResources(Me.cmdNewRace, "cmdNewRace")
        Me.cmdNewRace.Name = "cmdNewRace"
        '
        'coRefreshInterval
        '
        resources.ApplyResources(Me.coRefreshInterval, "coRefreshInterval")
        Me.coRefreshInterval.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem20.DataValue = 500
        resources.ApplyResources(ValueListItem20, "ValueListItem1")
        ValueListItem20.ForceApplyResources = ""
        ValueListItem21.DataValue = 750
        resources.ApplyResources(ValueListItem21, "ValueListItem2")
        ValueListItem21.ForceApplyResources = ""
        ValueListItem22.DataValue = 1000
        resources.ApplyResources(ValueListItem22, "ValueListItem3")
        ValueListItem22.ForceApplyResources = ""
        Me.coRefreshInterval.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem20, ValueListItem21, ValueListItem22})
        Me.coRefreshInterval.Name = "coRefreshInterval"
        '
        'coMilesInRace
        '
        resources.ApplyResources(Me.coMilesInRace, "coMilesInRace")
        Me.coMilesInRace.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = 100
        resources.ApplyResources(ValueListItem1, "ValueListItem4")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = 250
        resources.ApplyResources(ValueListItem2, "ValueListItem5")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = 500
        resources.ApplyResources(ValueListItem3, "ValueListItem6")
        ValueListItem3.ForceApplyResources = ""
        Me.coMilesInRace.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.coMilesInRace.Name = "coMilesInRace"
        '
        'cmdStartStopRace
        '
        resources.ApplyResources(Me.cmdStartStopRace, "cmdStartStopRace")
        Me.cmdStartStopRace.Name = "cmdStartStopRace"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance15, "Appearance1")
        Me.ultraLabel1.Appearance = Appearance15
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraLabel8
        '
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance16, "Appearance2")
        Me.ultraLabel8.Appearance = Appearance16
        Me.ultraLabel8.Name = "ultraLabel8"
        '
        'ultraExplorerBarContainerControl1
        '
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.ultraLabel5)
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.lblAverageSpeed)
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.lblHiSpeed)
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.lblLoSpeed)
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.ultraLabel2)
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.ultraLabel6)
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.lblLeadingDriver)
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.ultraLabel4)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl1, "ultraExplorerBarContainerControl1")
        Me.ultraExplorerBarContainerControl1.Name = "ultraExplorerBarContainerControl1"
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance2, "Appearance3")
        Me.ultraLabel5.Appearance = Appearance2
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'lblAverageSpeed
        '
        resources.ApplyResources(Me.lblAverageSpeed, "lblAverageSpeed")
        Me.lblAverageSpeed.Name = "lblAverageSpeed"
        '
        'lblHiSpeed
        '
        resources.ApplyResources(Me.lblHiSpeed, "lblHiSpeed")
        Me.lblHiSpeed.Name = "lblHiSpeed"
        '
        'lblLoSpeed
        '
        resources.ApplyResources(Me.lblLoSpeed, "lblLoSpeed")
        Me.lblLoSpeed.Name = "lblLoSpeed"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.ultraLabel2.Appearance = Appearance4
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.ultraLabel6.Appearance = Appearance5
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'lblLeadingDriver
        '
        resources.ApplyResources(Me.lblLeadingDriver, "lblLeadingDriver")
        Me.lblLeadingDriver.Name = "lblLeadingDriver"
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.ultraLabel4.Appearance = Appearance6
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'ultraGrid1
        '
        Me.ultraGrid1.CalcManager = Me.UltraCalcManager1
        Me.ultraGrid1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ultraGrid1.DataSource = Me.ultraDataSource1
        Appearance7.AlphaLevel = CType(30, Short)
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance7.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance7.ForegroundAlpha = Infragistics.Win.Alpha.Opaque
        Appearance7.ImageBackground = CType(resources.GetObject("Appearance9.ImageBackground"), System.Drawing.Image)
        Appearance7.ImageBackgroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ultraGrid1.DisplayLayout.Appearance = Appearance7
        resources.ApplyResources(UltraGridBand1, "UltraGridBand1")
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 35)
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 35)
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 35)
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 35)
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 35)
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 35)
        resources.ApplyResources(UltraGridColumn7, "UltraGridColumn7")
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 35)
        UltraGridColumn7.ForceApplyResources = ""
        Appearance28.BorderColor = System.Drawing.Color.Yellow
        Appearance28.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        UltraGridColumn9.CellAppearance = Appearance28
        resources.ApplyResources(UltraGridColumn9, "UltraGridColumn8")
        UltraGridColumn9.Formula = "[//TotalMilesInRace] -  [MilesTraveled]"
        resources.ApplyResources(UltraGridColumn9.Header, "UltraGridColumn8.Header")
        UltraGridColumn9.Header.VisiblePosition = 7
        UltraGridColumn9.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 35)
        UltraGridColumn9.ForceApplyResources = "|Header"
        Appearance29.BorderColor = System.Drawing.Color.Yellow
        Appearance29.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        UltraGridColumn10.CellAppearance = Appearance29
        resources.ApplyResources(UltraGridColumn10, "UltraGridColumn9")
        UltraGridColumn10.Formula = "[FuelCapacity] - ( [MilesTraveled] /  [MPG] )"
        resources.ApplyResources(UltraGridColumn10.Header, "UltraGridColumn9.Header")
        UltraGridColumn10.Header.VisiblePosition = 8
        UltraGridColumn10.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 35)
        UltraGridColumn10.ForceApplyResources = "|Header"
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn9, UltraGridColumn10})
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ultraGrid1.DisplayLayout.InterBandSpacing = 10
        Me.ultraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ultraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance9.FontData.Name = resources.GetString("resource.Name")
        Me.ultraGrid1.DisplayLayout.Override.CellAppearance = Appearance9
        Me.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ultraGrid1.DisplayLayout.Override.CellPadding = 1
        Me.ultraGrid1.DisplayLayout.Override.CellSpacing = 1
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.FontData.BoldAsString = resources.GetString("resource.BoldAsString2")
        Appearance18.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance18, "Appearance14")
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ultraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance18
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraGrid1.DisplayLayout.Override.RowAppearance = Appearance17
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance31
        Me.ultraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.Override.RowSelectorWidth = 12
        Me.ultraGrid1.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(254, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.ultraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance1
        Me.ultraGrid1.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraGrid1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'UltraCalcManager1
        '
        Me.UltraCalcManager1.ContainingControl = Me
        Me.UltraCalcManager1.NamedReferences.AddRange(New Object() {New Infragistics.Win.UltraWinCalcManager.NamedReference("TotalMilesInRace", "500", Nothing, Nothing), New Infragistics.Win.UltraWinCalcManager.NamedReference("RefreshInterval", "500", Nothing, Nothing)})
        '
        'ultraDataSource1
        '
        ultraDataColumn3.DataType = GetType(System.Int32)
        ultraDataColumn4.DataType = GetType(System.Int32)
        ultraDataColumn5.DataType = GetType(System.Decimal)
        ultraDataColumn6.DataType = GetType(System.Decimal)
        ultraDataColumn7.DataType = GetType(System.Double)
        Me.ultraDataSource1.Band.Columns.AddRange(New Object() {ultraDataColumn1, ultraDataColumn2, ultraDataColumn3, ultraDataColumn4, ultraDataColumn5, ultraDataColumn6, ultraDataColumn7})
        Me.ultraDataSource1.Band.Key = "Cars"
        Me.ultraDataSource1.Rows.AddRange( _
            New Object() _
            {New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "2", "DriverName", "Rusty Wallace", "CurrentSpeed", 0, "MaxSpeed", 201, "FuelCapacity", New Decimal(New Integer() {22, 0, 0, 0}), "MPG", New Decimal(New Integer() {61, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "5", "DriverName", "Terry Labonte", "CurrentSpeed", 0, "MaxSpeed", 199, "FuelCapacity", New Decimal(New Integer() {23, 0, 0, 0}), "MPG", New Decimal(New Integer() {62, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "6", "DriverName", "Mark Martin", "CurrentSpeed", 0, "MaxSpeed", 203, "FuelCapacity", New Decimal(New Integer() {24, 0, 0, 0}), "MPG", New Decimal(New Integer() {61, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "8", "DriverName", "Dale Earnhardt Jr.", "CurrentSpeed", 0, "MaxSpeed", 204, "FuelCapacity", New Decimal(New Integer() {22, 0, 0, 0}), "MPG", New Decimal(New Integer() {63, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "15", "DriverName", "Michael Waltrip", "CurrentSpeed", 0, "MaxSpeed", 202, "FuelCapacity", New Decimal(New Integer() {22, 0, 0, 0}), "MPG", New Decimal(New Integer() {61, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "17", "DriverName", "Matt Kenseth", "CurrentSpeed", 0, "MaxSpeed", 200, "FuelCapacity", New Decimal(New Integer() {23, 0, 0, 0}), "MPG", New Decimal(New Integer() {59, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "18", "DriverName", "Bobby Labonte", "CurrentSpeed", 0, "MaxSpeed", 203, "FuelCapacity", New Decimal(New Integer() {22, 0, 0, 0}), "MPG", New Decimal(New Integer() {61, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "20", "DriverName", "Tony Stewart", "CurrentSpeed", 0, "MaxSpeed", 204, "FuelCapacity", New Decimal(New Integer() {24, 0, 0, 0}), "MPG", New Decimal(New Integer() {64, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "24", "DriverName", "Jeff Gordon", "CurrentSpeed", 0, "MaxSpeed", 203, "FuelCapacity", New Decimal(New Integer() {22, 0, 0, 0}), "MPG", New Decimal(New Integer() {64, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "29", "DriverName", "Kevin Harvick", "CurrentSpeed", 0, "MaxSpeed", 200, "FuelCapacity", New Decimal(New Integer() {23, 0, 0, 0}), "MPG", New Decimal(New Integer() {62, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "40", "DriverName", "Sterling Marlin", "CurrentSpeed", 0, "MaxSpeed", 199, "FuelCapacity", New Decimal(New Integer() {22, 0, 0, 0}), "MPG", New Decimal(New Integer() {61, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "45", "DriverName", "Kyle Petty", "CurrentSpeed", 0, "MaxSpeed", 201, "FuelCapacity", New Decimal(New Integer() {24, 0, 0, 0}), "MPG", New Decimal(New Integer() {62, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "48", "DriverName", "Jimmy Johnson", "CurrentSpeed", 0, "MaxSpeed", 201, "FuelCapacity", New Decimal(New Integer() {24, 0, 0, 0}), "MPG", New Decimal(New Integer() {63, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "88", "DriverName", "Dale Jarrett", "CurrentSpeed", 0, "MaxSpeed", 203, "FuelCapacity", New Decimal(New Integer() {22, 0, 0, 0}), "MPG", New Decimal(New Integer() {61, 0, 0, 65536}), "MilesTraveled", 0.0R}), New Infragistics.Win.UltraWinDataSource.UltraDataRow( _
                New Object() _
                {"CarNumber", "97", "DriverName", "Kurt Busch", "CurrentSpeed", 0, "MaxSpeed", 202, "FuelCapacity", New Decimal(New Integer() {23, 0, 0, 0}), "MPG", New Decimal(New Integer() {6, 0, 0, 0}), "MilesTraveled", 0.0R})})
        '
        'splitter1
        '
        Me.splitter1.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'ultraExplorerBar1
        '
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl1)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl2)
        resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
        UltraExplorerBarGroup1.Container = Me.ultraExplorerBarContainerControl2
        Appearance3.Image = resources.GetObject("Appearance7.Image")
        UltraExplorerBarGroup1.Settings.AppearancesLarge.HeaderAppearance = Appearance3
        UltraExplorerBarGroup1.Settings.ContainerHeight = 200
        UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        resources.ApplyResources(UltraExplorerBarGroup1, "UltraExplorerBarGroup1")
        UltraExplorerBarGroup1.ForceApplyResources = ""
        UltraExplorerBarGroup2.Container = Me.ultraExplorerBarContainerControl1
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        UltraExplorerBarGroup2.Settings.AppearancesLarge.HeaderAppearance = Appearance8
        UltraExplorerBarGroup2.Settings.ContainerHeight = 180
        UltraExplorerBarGroup2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        resources.ApplyResources(UltraExplorerBarGroup2, "UltraExplorerBarGroup2")
        UltraExplorerBarGroup2.ForceApplyResources = ""
        Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
        Me.ultraExplorerBar1.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraGrid1)
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.ultraExplorerBar1)
        Me.Name = "Form1"
        Me.ultraExplorerBarContainerControl2.ResumeLayout(False)
        Me.ultraExplorerBarContainerControl2.PerformLayout()
        CType(Me.coRefreshInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.coMilesInRace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBar1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
