Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckboxInHeaders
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckboxInHeaders))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bool")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("String")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Band 1")
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 1", 0)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Child Bool")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Child String")
        Dim UltraDataBand1 As Infragistics.Win.UltraWinDataSource.UltraDataBand = New Infragistics.Win.UltraWinDataSource.UltraDataBand("Band 1")
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Child Bool")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Child String")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Bool")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("String")
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ultraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chkShowHeaderCaptions = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkFixedHeaders = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.btnUncheckAll = New Infragistics.Win.Misc.UltraButton()
        Me.btnCheckAll = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optCheckBoxAlignment = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optCheckBoxVisiblity = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ultraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optCheckBoxSynchronization = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox4.SuspendLayout()
        CType(Me.chkShowHeaderCaptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFixedHeaders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        CType(Me.optCheckBoxAlignment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.optCheckBoxVisiblity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox3.SuspendLayout()
        CType(Me.optCheckBoxSynchronization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'splitContainer1
        '
        resources.ApplyResources(Me.splitContainer1, "splitContainer1")
        Me.splitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.splitContainer1.Name = "splitContainer1"
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox4)
        Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox2)
        Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox1)
        Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox3)
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.ultraGrid1)
        '
        'ultraGroupBox4
        '
        Me.ultraGroupBox4.Controls.Add(Me.chkShowHeaderCaptions)
        Me.ultraGroupBox4.Controls.Add(Me.chkFixedHeaders)
        Me.ultraGroupBox4.Controls.Add(Me.btnUncheckAll)
        Me.ultraGroupBox4.Controls.Add(Me.btnCheckAll)
        resources.ApplyResources(Me.ultraGroupBox4, "ultraGroupBox4")
        Me.ultraGroupBox4.Name = "ultraGroupBox4"
        '
        'chkShowHeaderCaptions
        '
        Me.chkShowHeaderCaptions.Checked = True
        Me.chkShowHeaderCaptions.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkShowHeaderCaptions, "chkShowHeaderCaptions")
        Me.chkShowHeaderCaptions.Name = "chkShowHeaderCaptions"
        '
        'chkFixedHeaders
        '
        resources.ApplyResources(Me.chkFixedHeaders, "chkFixedHeaders")
        Me.chkFixedHeaders.Name = "chkFixedHeaders"
        '
        'btnUncheckAll
        '
        resources.ApplyResources(Me.btnUncheckAll, "btnUncheckAll")
        Me.btnUncheckAll.Name = "btnUncheckAll"
        '
        'btnCheckAll
        '
        resources.ApplyResources(Me.btnCheckAll, "btnCheckAll")
        Me.btnCheckAll.Name = "btnCheckAll"
        '
        'ultraGroupBox2
        '
        Me.ultraGroupBox2.Controls.Add(Me.optCheckBoxAlignment)
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'optCheckBoxAlignment
        '
        Me.optCheckBoxAlignment.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        resources.ApplyResources(Me.optCheckBoxAlignment, "optCheckBoxAlignment")
        Me.optCheckBoxAlignment.Name = "optCheckBoxAlignment"
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.Controls.Add(Me.optCheckBoxVisiblity)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'optCheckBoxVisiblity
        '
        Me.optCheckBoxVisiblity.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        resources.ApplyResources(Me.optCheckBoxVisiblity, "optCheckBoxVisiblity")
        Me.optCheckBoxVisiblity.Name = "optCheckBoxVisiblity"
        '
        'ultraGroupBox3
        '
        Me.ultraGroupBox3.Controls.Add(Me.optCheckBoxSynchronization)
        resources.ApplyResources(Me.ultraGroupBox3, "ultraGroupBox3")
        Me.ultraGroupBox3.Name = "ultraGroupBox3"
        '
        'optCheckBoxSynchronization
        '
        Me.optCheckBoxSynchronization.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        resources.ApplyResources(Me.optCheckBoxSynchronization, "optCheckBoxSynchronization")
        Me.optCheckBoxSynchronization.Name = "optCheckBoxSynchronization"
        '
        'ultraGrid1
        '
        Me.ultraGrid1.DataSource = Me.ultraDataSource1
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn5.Header.VisiblePosition = 1
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn5})
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'ultraDataSource1
        '
        UltraDataColumn1.DataType = GetType(Boolean)
        UltraDataBand1.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2})
        Me.ultraDataSource1.Band.ChildBands.AddRange(New Object() {UltraDataBand1})
        UltraDataColumn5.DataType = GetType(Boolean)
        Me.ultraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn5, UltraDataColumn6})
        Me.ultraDataSource1.Rows.AddRange(New Object() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", False, "String", "Y"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", True, "String", "N"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", False, "String", "?"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", True, "String", "N"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", False, "String", "Y"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", True, "String", "?"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", False, "String", "Y"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", True, "String", "N"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", False, "String", "?"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Bool", True, "String", "N"}, New Object() {"Band 1", New Infragistics.Win.UltraWinDataSource.UltraDataRowsCollection(New Infragistics.Win.UltraWinDataSource.UltraDataRow() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "?"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", False, "Child String", "N"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Child Bool", True, "Child String", "Y"})}, Nothing)})})
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'frmCheckboxInHeaders
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.splitContainer1)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.btnTitle)
        Me.Name = "frmCheckboxInHeaders"
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer1.ResumeLayout(False)
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox4.ResumeLayout(False)
        CType(Me.chkShowHeaderCaptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFixedHeaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        CType(Me.optCheckBoxAlignment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        CType(Me.optCheckBoxVisiblity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox3.ResumeLayout(False)
        CType(Me.optCheckBoxSynchronization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents splitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optCheckBoxAlignment As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optCheckBoxVisiblity As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents ultraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optCheckBoxSynchronization As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Private WithEvents ultraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents chkFixedHeaders As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents btnUncheckAll As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnCheckAll As Infragistics.Win.Misc.UltraButton
    Private WithEvents chkShowHeaderCaptions As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
End Namespace
