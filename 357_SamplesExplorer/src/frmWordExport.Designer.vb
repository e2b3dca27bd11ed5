Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWordExport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWordExport))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.UltraMessageBoxManager1 = New Infragistics.Win.UltraMessageBox.UltraMessageBoxManager(Me.components)
        Me.ultraGridWordWriter1 = New Infragistics.Win.UltraWinGrid.WordWriter.UltraGridWordWriter(Me.components)
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.chkEnableOutlookGroupBy = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.btnExport = New Infragistics.Win.Misc.UltraButton()
        Me.ultraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraPanel1.ClientArea.SuspendLayout()
        Me.ultraPanel1.SuspendLayout()
        CType(Me.chkEnableOutlookGroupBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraPanel2.ClientArea.SuspendLayout()
        Me.ultraPanel2.SuspendLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.UseVisualStyleBackColor = True
        '
        'UltraMessageBoxManager1
        '
        Me.UltraMessageBoxManager1.ContainingControl = Me
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.UltraLabel1.Appearance = Appearance1
        resources.ApplyResources(Me.UltraLabel1, "UltraLabel1")
        Me.UltraLabel1.Name = "UltraLabel1"
        '
        'ultraPanel1
        '
        '
        'ultraPanel1.ClientArea
        '
        Me.ultraPanel1.ClientArea.Controls.Add(Me.chkEnableOutlookGroupBy)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.btnExport)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraOptionSet1)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.UltraLabel2)
        resources.ApplyResources(Me.ultraPanel1, "ultraPanel1")
        Me.ultraPanel1.Name = "ultraPanel1"
        '
        'chkEnableOutlookGroupBy
        '
        resources.ApplyResources(Me.chkEnableOutlookGroupBy, "chkEnableOutlookGroupBy")
        Me.chkEnableOutlookGroupBy.Name = "chkEnableOutlookGroupBy"
        '
        'btnExport
        '
        resources.ApplyResources(Me.btnExport, "btnExport")
        Me.btnExport.Name = "btnExport"
        '
        'ultraOptionSet1
        '
        resources.ApplyResources(Me.ultraOptionSet1, "ultraOptionSet1")
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = "GridToWord"
        resources.ApplyResources(ValueListItem1, "valueListItem5")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "GridWithParagraph"
        resources.ApplyResources(ValueListItem2, "valueListItem6")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "ModifyGridLayout"
        resources.ApplyResources(ValueListItem3, "valueListItem8")
        ValueListItem3.ForceApplyResources = ""
        Me.ultraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.ultraOptionSet1.ItemSpacingVertical = 10
        Me.ultraOptionSet1.Name = "ultraOptionSet1"
        '
        'UltraLabel2
        '
        resources.ApplyResources(Me.UltraLabel2, "UltraLabel2")
        Me.UltraLabel2.Name = "UltraLabel2"
        '
        'ultraPanel2
        '
        '
        'ultraPanel2.ClientArea
        '
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraGrid1)
        resources.ApplyResources(Me.ultraPanel2, "ultraPanel2")
        Me.ultraPanel2.Name = "ultraPanel2"
        '
        'ultraGrid1
        '
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'frmWordExport
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ultraPanel2)
        Me.Controls.Add(Me.ultraPanel1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.btnTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmWordExport"
        Me.ultraPanel1.ClientArea.ResumeLayout(False)
        Me.ultraPanel1.ResumeLayout(False)
        CType(Me.chkEnableOutlookGroupBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraPanel2.ClientArea.ResumeLayout(False)
        Me.ultraPanel2.ResumeLayout(False)
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents UltraMessageBoxManager1 As Infragistics.Win.UltraMessageBox.UltraMessageBoxManager
    Private WithEvents ultraGridWordWriter1 As Infragistics.Win.UltraWinGrid.WordWriter.UltraGridWordWriter
    Private WithEvents ultraPanel2 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraPanel1 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents chkEnableOutlookGroupBy As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents btnExport As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
End Namespace
