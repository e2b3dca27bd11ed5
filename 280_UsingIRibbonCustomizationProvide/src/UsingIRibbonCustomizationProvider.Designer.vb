Partial Class UsingIRibbonCustomizationProvider
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UsingIRibbonCustomizationProvider))
        Dim valueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.ultraFormattedTextEditor1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraOptionSet2 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ultraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        CType(Me.ultraOptionSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraPanel1.ClientArea.SuspendLayout()
        Me.ultraPanel1.SuspendLayout()
        Me.ultraPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'appearance1.FontData
        '
        resources.ApplyResources(appearance1.FontData, "appearance1.FontData")
        resources.ApplyResources(appearance1, "appearance1")
        appearance1.ForceApplyResources = "FontData|"
        Me.ultraFormattedTextEditor1.Appearance = appearance1
        resources.ApplyResources(Me.ultraFormattedTextEditor1, "ultraFormattedTextEditor1")
        Me.ultraFormattedTextEditor1.Name = "ultraFormattedTextEditor1"
        '
        'ultraGroupBox2
        '
        Me.ultraGroupBox2.Controls.Add(Me.ultraOptionSet2)
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'ultraOptionSet2
        '
        valueListItem1.DataValue = "AllStockModify"
        resources.ApplyResources(valueListItem1, "valueListItem1")
        valueListItem1.ForceApplyResources = ""
        valueListItem2.DataValue = "NoneStockModify"
        resources.ApplyResources(valueListItem2, "valueListItem2")
        valueListItem2.ForceApplyResources = ""
        Me.ultraOptionSet2.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem1, valueListItem2})
        Me.ultraOptionSet2.ItemSpacingVertical = 20
        resources.ApplyResources(Me.ultraOptionSet2, "ultraOptionSet2")
        Me.ultraOptionSet2.Name = "ultraOptionSet2"
        AddHandler Me.ultraOptionSet2.ValueChanged, AddressOf Me.ultraOptionSet2_ValueChanged
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.Controls.Add(Me.ultraOptionSet1)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'ultraOptionSet1
        '
        valueListItem3.DataValue = "AllStockModify"
        resources.ApplyResources(valueListItem3, "valueListItem3")
        valueListItem3.ForceApplyResources = ""
        valueListItem4.DataValue = "NoneStockModify"
        resources.ApplyResources(valueListItem4, "valueListItem4")
        valueListItem4.ForceApplyResources = ""
        Me.ultraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem3, valueListItem4})
        Me.ultraOptionSet1.ItemSpacingVertical = 20
        resources.ApplyResources(Me.ultraOptionSet1, "ultraOptionSet1")
        Me.ultraOptionSet1.Name = "ultraOptionSet1"
        AddHandler Me.ultraOptionSet1.ValueChanged, AddressOf Me.ultraOptionSet1_ValueChanged
        '
        'ultraPanel1
        '
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel1)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraGroupBox2)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraGroupBox1)
        resources.ApplyResources(Me.ultraPanel1, "ultraPanel1")
        Me.ultraPanel1.Name = "ultraPanel1"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraPanel2
        '
        resources.ApplyResources(Me.ultraPanel2, "ultraPanel2")
        Me.ultraPanel2.Name = "ultraPanel2"
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        AddHandler Me.btnOK.Click, AddressOf Me.btnOK_Click
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        AddHandler Me.btnCancel.Click, AddressOf Me.btnCancel_Click
        '
        'UsingIRibbonCustomizationProvider
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.ultraPanel2)
        Me.Controls.Add(Me.ultraPanel1)
        Me.Controls.Add(Me.ultraFormattedTextEditor1)
        Me.Name = "UsingIRibbonCustomizationProvider"
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        CType(Me.ultraOptionSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraPanel1.ClientArea.ResumeLayout(False)
        Me.ultraPanel1.ResumeLayout(False)
        Me.ultraPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private ultraFormattedTextEditor1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Private ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Private ultraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private ultraOptionSet2 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private ultraPanel1 As Infragistics.Win.Misc.UltraPanel
    Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private ultraPanel2 As Infragistics.Win.Misc.UltraPanel
    Private btnOK As Infragistics.Win.Misc.UltraButton
    Private btnCancel As Infragistics.Win.Misc.UltraButton
End Class
