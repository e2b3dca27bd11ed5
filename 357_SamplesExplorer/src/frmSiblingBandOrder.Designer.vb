Option Strict On
Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSiblingBandOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not components Is Nothing Then
                components.Dispose()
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSiblingBandOrder))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Child Band 1")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Child Band 2")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Child Band 3")
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Child Band 1", 0)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Color")
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Child Band 2", 0)
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Child Band 3", 0)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prime")
        Dim UltraDataBand1 As Infragistics.Win.UltraWinDataSource.UltraDataBand = New Infragistics.Win.UltraWinDataSource.UltraDataBand("Child Band 1")
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Color")
        Dim UltraDataBand2 As Infragistics.Win.UltraWinDataSource.UltraDataBand = New Infragistics.Win.UltraWinDataSource.UltraDataBand("Child Band 2")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Name")
        Dim UltraDataBand3 As Infragistics.Win.UltraWinDataSource.UltraDataBand = New Infragistics.Win.UltraWinDataSource.UltraDataBand("Child Band 3")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Prime")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraListView1 = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.btnReset = New Infragistics.Win.Misc.UltraButton()
        Me.uneChild3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.uneChild2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.uneChild1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        CType(Me.ultraListView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneChild3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneChild2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uneChild1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraGroupBox2
        '
        Me.ultraGroupBox2.ContentPadding.Bottom = 5
        Me.ultraGroupBox2.ContentPadding.Left = 5
        Me.ultraGroupBox2.ContentPadding.Right = 5
        Me.ultraGroupBox2.ContentPadding.Top = 5
        Me.ultraGroupBox2.Controls.Add(Me.ultraListView1)
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'ultraListView1
        '
        resources.ApplyResources(Me.ultraListView1, "ultraListView1")
        Me.ultraListView1.Name = "ultraListView1"
        Me.ultraListView1.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.ultraListView1.ViewSettingsList.ImageSize = New System.Drawing.Size(0, 0)
        '
        'btnReset
        '
        resources.ApplyResources(Me.btnReset, "btnReset")
        Me.btnReset.Name = "btnReset"
        '
        'uneChild3
        '
        resources.ApplyResources(Me.uneChild3, "uneChild3")
        Me.uneChild3.MaskInput = "nn"
        Me.uneChild3.MaxValue = 20
        Me.uneChild3.MinValue = 0
        Me.uneChild3.Name = "uneChild3"
        Me.uneChild3.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'ultraLabel3
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraLabel3.Appearance = Appearance1
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'uneChild2
        '
        resources.ApplyResources(Me.uneChild2, "uneChild2")
        Me.uneChild2.MaskInput = "nn"
        Me.uneChild2.MaxValue = 20
        Me.uneChild2.MinValue = 0
        Me.uneChild2.Name = "uneChild2"
        Me.uneChild2.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'ultraLabel2
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.ultraLabel2.Appearance = Appearance2
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'uneChild1
        '
        resources.ApplyResources(Me.uneChild1, "uneChild1")
        Me.uneChild1.MaskInput = "nn"
        Me.uneChild1.MaxValue = 20
        Me.uneChild1.MinValue = 0
        Me.uneChild1.Name = "uneChild1"
        Me.uneChild1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.Controls.Add(Me.btnReset)
        Me.ultraGroupBox1.Controls.Add(Me.uneChild3)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel3)
        Me.ultraGroupBox1.Controls.Add(Me.uneChild2)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBox1.Controls.Add(Me.uneChild1)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel1)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.ultraLabel1.Appearance = Appearance3
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'ultraGrid1
        '
        Me.ultraGrid1.DataSource = Me.ultraDataSource1
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn5})
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn6})
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.VisiblePosition = 0
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn7})
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'ultraDataSource1
        '
        UltraDataColumn1.DataType = GetType(System.Drawing.Color)
        UltraDataBand1.Columns.AddRange(New Object() {UltraDataColumn1})
        UltraDataBand2.Columns.AddRange(New Object() {UltraDataColumn2})
        UltraDataColumn3.DataType = GetType(Integer)
        UltraDataBand3.Columns.AddRange(New Object() {UltraDataColumn3})
        Me.ultraDataSource1.Band.ChildBands.AddRange(New Object() {UltraDataBand1, UltraDataBand2, UltraDataBand3})
        UltraDataColumn4.DataType = GetType(Integer)
        Me.ultraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn4})
        Me.ultraDataSource1.Rows.AddRange(New Object() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 1}, New Object() {"Child Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Color", System.Drawing.Color.White}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Color", System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))})}, Nothing), "Child Band 2", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Name", "Ralph"})}, Nothing), "Child Band 3", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Prime", 1})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 2}, New Object() {"Child Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Color", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Color", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))})}, Nothing), "Child Band 2", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Name", "Matt"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Name", "Jim"})}, Nothing), "Child Band 3", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Prime", 2})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 3}, New Object() {"Child Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Color", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Color", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))})}, Nothing), "Child Band 2", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Name", "Mike"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Name", "Andrew"})}, Nothing), "Child Band 3", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Prime", 3}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Prime", 5})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 4}, New Object() {"Child Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Color", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Color", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))})}, Nothing), "Child Band 2", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Name", "Jessica"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Name", "Buddy"})}, Nothing), "Child Band 3", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Prime", 7}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Prime", 9})}, Nothing)})})
        '
        'splitContainer1
        '
        resources.ApplyResources(Me.splitContainer1, "splitContainer1")
        Me.splitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.splitContainer1.Name = "splitContainer1"
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox2)
        Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox1)
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.ultraGrid1)
        '
        'frmSiblingBandOrder
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.splitContainer1)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.btnTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSiblingBandOrder"
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        CType(Me.ultraListView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneChild3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneChild2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneChild1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.ultraGroupBox1.PerformLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraListView1 As Infragistics.Win.UltraWinListView.UltraListView
    Private WithEvents btnReset As Infragistics.Win.Misc.UltraButton
    Private WithEvents uneChild3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents uneChild2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uneChild1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Private WithEvents splitContainer1 As System.Windows.Forms.SplitContainer
End Class
End Namespace
