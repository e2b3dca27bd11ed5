Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ultraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents optViewStyle As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents chkAutoFitColumns As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkAlwaysShowBandNodes As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents optBindTo As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents uddProducts As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.ultraTree1 = New Infragistics.Win.UltraWinTree.UltraTree
        Me.panel1 = New System.Windows.Forms.Panel
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.optViewStyle = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.chkAutoFitColumns = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkAlwaysShowBandNodes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.optBindTo = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.uddProducts = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.splitter1 = New System.Windows.Forms.Splitter
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        CType(Me.optViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoFitColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlwaysShowBandNodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.optBindTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uddProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraTree1
        '
        resources.ApplyResources(Me.ultraTree1, "ultraTree1")
        Me.ultraTree1.Name = "ultraTree1"
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.ultraGroupBox2)
        Me.panel1.Controls.Add(Me.chkAutoFitColumns)
        Me.panel1.Controls.Add(Me.chkAlwaysShowBandNodes)
        Me.panel1.Controls.Add(Me.ultraGroupBox1)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraGroupBox2
        '
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Controls.Add(Me.optViewStyle)
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'optViewStyle
        '
        Me.optViewStyle.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        resources.ApplyResources(Me.optViewStyle, "optViewStyle")
        Me.optViewStyle.Name = "optViewStyle"
        '
        'chkAutoFitColumns
        '
        resources.ApplyResources(Me.chkAutoFitColumns, "chkAutoFitColumns")
        Me.chkAutoFitColumns.Name = "chkAutoFitColumns"
        '
        'chkAlwaysShowBandNodes
        '
        resources.ApplyResources(Me.chkAlwaysShowBandNodes, "chkAlwaysShowBandNodes")
        Me.chkAlwaysShowBandNodes.Name = "chkAlwaysShowBandNodes"
        '
        'ultraGroupBox1
        '
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Controls.Add(Me.optBindTo)
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'optBindTo
        '
        Me.optBindTo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.optBindTo.CheckedIndex = 0
        ValueListItem1.DataValue = "DataSet"
        resources.ApplyResources(ValueListItem1, "ValueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "Customers"
        ValueListItem3.DataValue = "Invoices"
        ValueListItem4.DataValue = "InvoiceDetails"
        resources.ApplyResources(ValueListItem4, "ValueListItem4")
        ValueListItem4.ForceApplyResources = ""
        ValueListItem5.DataValue = "Products"
        Me.optBindTo.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5})
        resources.ApplyResources(Me.optBindTo, "optBindTo")
        Me.optBindTo.Name = "optBindTo"
        '
        'uddProducts
        '
        resources.ApplyResources(Me.uddProducts, "uddProducts")
        Me.uddProducts.Name = "uddProducts"
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.uddProducts)
        Me.Controls.Add(Me.ultraTree1)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.splitter1)
        Me.Name = "Form1"
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        CType(Me.optViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoFitColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlwaysShowBandNodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        CType(Me.optBindTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uddProducts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
