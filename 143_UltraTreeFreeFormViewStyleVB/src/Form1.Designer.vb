Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents treeAnimals As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents uddHealthCarePlans As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddHospitals As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents uddPhysicians As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents treePatients As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Patients As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim UltraTreeNodeColumn1 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn2 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn3 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Address As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim UltraTreeNodeColumn4 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn5 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn6 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn7 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn8 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn9 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn10 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim Stats As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet()
        Dim UltraTreeNodeColumn11 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn12 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn13 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn14 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn15 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn16 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn17 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim UltraTreeNodeColumn18 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn()
        Dim ultraLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ultraLabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.uddHealthCarePlans = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.uddHospitals = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.uddPhysicians = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.treePatients = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.treeAnimals = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.uddHealthCarePlans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddHospitals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddPhysicians, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treePatients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.treeAnimals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.uddHealthCarePlans)
        Me.ultraTabPageControl2.Controls.Add(Me.uddHospitals)
        Me.ultraTabPageControl2.Controls.Add(Me.uddPhysicians)
        Me.ultraTabPageControl2.Controls.Add(Me.treePatients)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraLabel1)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'uddHealthCarePlans
        '
        resources.ApplyResources(Me.uddHealthCarePlans, "uddHealthCarePlans")
        Me.uddHealthCarePlans.Name = "uddHealthCarePlans"
        '
        'uddHospitals
        '
        resources.ApplyResources(Me.uddHospitals, "uddHospitals")
        Me.uddHospitals.Name = "uddHospitals"
        '
        'uddPhysicians
        '
        resources.ApplyResources(Me.uddPhysicians, "uddPhysicians")
        Me.uddPhysicians.Name = "uddPhysicians"
        '
        'treePatients
        '
        UltraTreeNodeColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn1.DataType = GetType(String)
        UltraTreeNodeColumn1.Key = "First Name"
        UltraTreeNodeColumn1.LayoutInfo.PreferredCellSize = New System.Drawing.Size(66, 0)
        UltraTreeNodeColumn1.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(66, 0)
        UltraTreeNodeColumn1.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn1.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn2.DataType = GetType(String)
        UltraTreeNodeColumn2.Key = "Middle Name"
        UltraTreeNodeColumn2.LayoutInfo.PreferredCellSize = New System.Drawing.Size(77, 19)
        UltraTreeNodeColumn2.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(77, 23)
        UltraTreeNodeColumn2.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn2.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn3.DataType = GetType(String)
        UltraTreeNodeColumn3.Key = "Last Name"
        UltraTreeNodeColumn3.LayoutInfo.PreferredCellSize = New System.Drawing.Size(65, 0)
        UltraTreeNodeColumn3.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(65, 0)
        UltraTreeNodeColumn3.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn3.LayoutInfo.SpanY = 2
        Patients.Columns.Add(UltraTreeNodeColumn1)
        Patients.Columns.Add(UltraTreeNodeColumn2)
        Patients.Columns.Add(UltraTreeNodeColumn3)
        Patients.Key = "Patients"
        UltraTreeNodeColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn4.DataType = GetType(String)
        UltraTreeNodeColumn4.Key = "Address Line 1"
        UltraTreeNodeColumn4.LayoutInfo.OriginX = 0
        UltraTreeNodeColumn4.LayoutInfo.OriginY = 0
        UltraTreeNodeColumn4.LayoutInfo.PreferredCellSize = New System.Drawing.Size(374, 19)
        UltraTreeNodeColumn4.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(374, 23)
        UltraTreeNodeColumn4.LayoutInfo.SpanX = 6
        UltraTreeNodeColumn4.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn5.DataType = GetType(String)
        UltraTreeNodeColumn5.Key = "Address Line 2"
        UltraTreeNodeColumn5.LayoutInfo.OriginX = 0
        UltraTreeNodeColumn5.LayoutInfo.OriginY = 2
        UltraTreeNodeColumn5.LayoutInfo.PreferredCellSize = New System.Drawing.Size(374, 19)
        UltraTreeNodeColumn5.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(374, 23)
        UltraTreeNodeColumn5.LayoutInfo.SpanX = 6
        UltraTreeNodeColumn5.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn6.DataType = GetType(String)
        UltraTreeNodeColumn6.Key = "City"
        UltraTreeNodeColumn6.LayoutInfo.OriginX = 0
        UltraTreeNodeColumn6.LayoutInfo.OriginY = 4
        UltraTreeNodeColumn6.LayoutInfo.PreferredCellSize = New System.Drawing.Size(173, 19)
        UltraTreeNodeColumn6.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(173, 23)
        UltraTreeNodeColumn6.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn6.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn7.DataType = GetType(String)
        UltraTreeNodeColumn7.Key = "State"
        UltraTreeNodeColumn7.LayoutInfo.OriginX = 2
        UltraTreeNodeColumn7.LayoutInfo.OriginY = 4
        UltraTreeNodeColumn7.LayoutInfo.PreferredCellSize = New System.Drawing.Size(65, 19)
        UltraTreeNodeColumn7.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(65, 23)
        UltraTreeNodeColumn7.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn7.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn8.DataType = GetType(String)
        UltraTreeNodeColumn8.Key = "Zip Code"
        UltraTreeNodeColumn8.LayoutInfo.OriginX = 4
        UltraTreeNodeColumn8.LayoutInfo.OriginY = 4
        UltraTreeNodeColumn8.LayoutInfo.PreferredCellSize = New System.Drawing.Size(223, 19)
        UltraTreeNodeColumn8.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(223, 23)
        UltraTreeNodeColumn8.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn8.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn9.DataType = GetType(String)
        UltraTreeNodeColumn9.Key = "Phone Number"
        UltraTreeNodeColumn9.LayoutInfo.OriginX = 0
        UltraTreeNodeColumn9.LayoutInfo.OriginY = 6
        UltraTreeNodeColumn9.LayoutInfo.PreferredCellSize = New System.Drawing.Size(173, 19)
        UltraTreeNodeColumn9.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(173, 23)
        UltraTreeNodeColumn9.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn9.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn10.DataType = GetType(String)
        UltraTreeNodeColumn10.Key = "Email"
        UltraTreeNodeColumn10.LayoutInfo.OriginX = 2
        UltraTreeNodeColumn10.LayoutInfo.OriginY = 6
        UltraTreeNodeColumn10.LayoutInfo.PreferredCellSize = New System.Drawing.Size(288, 19)
        UltraTreeNodeColumn10.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(288, 23)
        UltraTreeNodeColumn10.LayoutInfo.SpanX = 4
        UltraTreeNodeColumn10.LayoutInfo.SpanY = 2
        Address.Columns.Add(UltraTreeNodeColumn4)
        Address.Columns.Add(UltraTreeNodeColumn5)
        Address.Columns.Add(UltraTreeNodeColumn6)
        Address.Columns.Add(UltraTreeNodeColumn7)
        Address.Columns.Add(UltraTreeNodeColumn8)
        Address.Columns.Add(UltraTreeNodeColumn9)
        Address.Columns.Add(UltraTreeNodeColumn10)
        Address.Key = "Address"
        Address.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        Address.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate
        UltraTreeNodeColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn11.DataType = GetType(String)
        UltraTreeNodeColumn11.Key = "Date of Birth"
        UltraTreeNodeColumn11.LayoutInfo.OriginX = 0
        UltraTreeNodeColumn11.LayoutInfo.OriginY = 0
        UltraTreeNodeColumn11.LayoutInfo.PreferredCellSize = New System.Drawing.Size(140, 19)
        UltraTreeNodeColumn11.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn11.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn12.DataType = GetType(String)
        UltraTreeNodeColumn12.Key = "Height"
        UltraTreeNodeColumn12.LayoutInfo.OriginX = 0
        UltraTreeNodeColumn12.LayoutInfo.OriginY = 2
        UltraTreeNodeColumn12.LayoutInfo.PreferredCellSize = New System.Drawing.Size(140, 19)
        UltraTreeNodeColumn12.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn12.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn13.DataType = GetType(String)
        UltraTreeNodeColumn13.Key = "Weight"
        UltraTreeNodeColumn13.LayoutInfo.OriginX = 0
        UltraTreeNodeColumn13.LayoutInfo.OriginY = 4
        UltraTreeNodeColumn13.LayoutInfo.PreferredCellSize = New System.Drawing.Size(140, 19)
        UltraTreeNodeColumn13.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(47, 23)
        UltraTreeNodeColumn13.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn13.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn14.DataType = GetType(String)
        UltraTreeNodeColumn14.Key = "Blood Type"
        UltraTreeNodeColumn14.LayoutInfo.OriginX = 0
        UltraTreeNodeColumn14.LayoutInfo.OriginY = 6
        UltraTreeNodeColumn14.LayoutInfo.PreferredCellSize = New System.Drawing.Size(140, 19)
        UltraTreeNodeColumn14.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn14.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn15.DataType = GetType(String)
        UltraTreeNodeColumn15.Key = "Date of Last Physical"
        UltraTreeNodeColumn15.LayoutInfo.OriginX = 2
        UltraTreeNodeColumn15.LayoutInfo.OriginY = 6
        UltraTreeNodeColumn15.LayoutInfo.PreferredCellSize = New System.Drawing.Size(140, 19)
        UltraTreeNodeColumn15.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn15.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn16.DataType = GetType(String)
        UltraTreeNodeColumn16.Key = "Physician"
        UltraTreeNodeColumn16.LayoutInfo.OriginX = 2
        UltraTreeNodeColumn16.LayoutInfo.OriginY = 0
        UltraTreeNodeColumn16.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn16.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn17.DataType = GetType(String)
        UltraTreeNodeColumn17.Key = "Hospital"
        UltraTreeNodeColumn17.LayoutInfo.OriginX = 2
        UltraTreeNodeColumn17.LayoutInfo.OriginY = 2
        UltraTreeNodeColumn17.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn17.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always
        UltraTreeNodeColumn18.DataType = GetType(String)
        UltraTreeNodeColumn18.Key = "HealthCare Plan"
        UltraTreeNodeColumn18.LayoutInfo.OriginX = 2
        UltraTreeNodeColumn18.LayoutInfo.OriginY = 4
        UltraTreeNodeColumn18.LayoutInfo.PreferredCellSize = New System.Drawing.Size(100, 19)
        UltraTreeNodeColumn18.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(92, 23)
        UltraTreeNodeColumn18.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn18.LayoutInfo.SpanY = 2
        Stats.Columns.Add(UltraTreeNodeColumn11)
        Stats.Columns.Add(UltraTreeNodeColumn12)
        Stats.Columns.Add(UltraTreeNodeColumn13)
        Stats.Columns.Add(UltraTreeNodeColumn14)
        Stats.Columns.Add(UltraTreeNodeColumn15)
        Stats.Columns.Add(UltraTreeNodeColumn16)
        Stats.Columns.Add(UltraTreeNodeColumn17)
        Stats.Columns.Add(UltraTreeNodeColumn18)
        Stats.Key = "Stats"
        Stats.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.Top
        Stats.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.WithCellData
        Me.treePatients.ColumnSettings.ColumnSets.Add(Patients)
        Me.treePatients.ColumnSettings.ColumnSets.Add(Address)
        Me.treePatients.ColumnSettings.ColumnSets.Add(Stats)
        resources.ApplyResources(Me.treePatients, "treePatients")
        Me.treePatients.Name = "treePatients"
        '
        'ultraLabel1
        '
        ultraLabel1_Appearance.FontData.Name = resources.GetString("resource.Name")
        ultraLabel1_Appearance.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Me.ultraLabel1.Appearance = ultraLabel1_Appearance
        Me.ultraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.treeAnimals)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraLabel2)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'treeAnimals
        '
        resources.ApplyResources(Me.treeAnimals, "treeAnimals")
        Me.treeAnimals.Name = "treeAnimals"
        '
        'ultraLabel2
        '
        ultraLabel2_Appearance.FontData.Name = resources.GetString("resource.Name1")
        ultraLabel2_Appearance.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        Me.ultraLabel2.Appearance = ultraLabel2_Appearance
        Me.ultraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ultraTabControl1
        '
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
        UltraTab1.Key = "Patients"
        UltraTab1.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "Animals"
        UltraTab2.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraTabControl1)
        Me.Name = "Form1"
        Me.ultraTabPageControl2.ResumeLayout(False)
        CType(Me.uddHealthCarePlans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddHospitals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddPhysicians, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treePatients, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl1.ResumeLayout(False)
        CType(Me.treeAnimals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
