Imports Microsoft.VisualBasic
Imports System
Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso (Not components Is Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim spinEditorButton1 As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton()
        Dim valueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.BarcodeContainer = New System.Windows.Forms.Panel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.tableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRatio = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXDimension = New Infragistics.Win.Misc.UltraLabel()
        Me.lblType = New Infragistics.Win.Misc.UltraLabel()
        Me.cboType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblBarsFillMode = New Infragistics.Win.Misc.UltraLabel()
        Me.cboBarsFillMode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.label4 = New System.Windows.Forms.Label()
        Me.tbXDimension = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblXDimensionValue = New Infragistics.Win.Misc.UltraLabel()
        Me.tbRatio = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblRatioValue = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tableLayoutPanel2.SuspendLayout()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBarsFillMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbXDimension, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        ' 
        ' UltraFormManager1
        ' 
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.ToolWindow
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        ' 
        ' _Form1_UltraFormManager_Dock_Area_Left
        ' 
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        ' 
        ' _Form1_UltraFormManager_Dock_Area_Right
        ' 
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        ' 
        ' _Form1_UltraFormManager_Dock_Area_Top
        ' 
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        ' 
        ' _Form1_UltraFormManager_Dock_Area_Bottom
        ' 
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
        ' 
        ' MainPanel
        ' 
        ' 
        ' MainPanel.ClientArea
        ' 
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        ' 
        ' PanelCenter
        ' 
        Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ' 
        ' PanelCenter.ClientArea
        ' 
        Me.PanelCenter.ClientArea.Controls.Add(Me.BarcodeContainer)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        ' 
        ' BarcodeContainer
        ' 
        resources.ApplyResources(Me.BarcodeContainer, "BarcodeContainer")
        Me.BarcodeContainer.BackColor = System.Drawing.Color.Transparent
        Me.BarcodeContainer.Name = "BarcodeContainer"
        ' 
        ' SplitterRight
        ' 
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 250
        ' 
        ' PanelRight
        ' 
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ' 
        ' PanelRight.ClientArea
        ' 
        Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel2)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        ' 
        ' tableLayoutPanel2
        ' 
        Me.tableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel2, "tableLayoutPanel2")
        Me.tableLayoutPanel2.Controls.Add(Me.lblRatio, 1, 3)
        Me.tableLayoutPanel2.Controls.Add(Me.lblXDimension, 1, 5)
        Me.tableLayoutPanel2.Controls.Add(Me.lblType, 1, 1)
        Me.tableLayoutPanel2.Controls.Add(Me.cboType, 3, 1)
        Me.tableLayoutPanel2.Controls.Add(Me.lblBarsFillMode, 1, 7)
        Me.tableLayoutPanel2.Controls.Add(Me.cboBarsFillMode, 3, 7)
        Me.tableLayoutPanel2.Controls.Add(Me.label4, 1, 9)
        Me.tableLayoutPanel2.Controls.Add(Me.tbXDimension, 4, 5)
        Me.tableLayoutPanel2.Controls.Add(Me.lblXDimensionValue, 3, 5)
        Me.tableLayoutPanel2.Controls.Add(Me.tbRatio, 4, 3)
        Me.tableLayoutPanel2.Controls.Add(Me.lblRatioValue, 3, 3)
        Me.tableLayoutPanel2.Name = "tableLayoutPanel2"
        ' 
        ' lblRatio
        ' 
        resources.ApplyResources(Me.lblRatio, "lblRatio")
        Me.lblRatio.Name = "lblRatio"
        ' 
        ' lblXDimension
        ' 
        resources.ApplyResources(Me.lblXDimension, "lblXDimension")
        Me.lblXDimension.Name = "lblXDimension"
        ' 
        ' lblType
        ' 
        resources.ApplyResources(Me.lblType, "lblType")
        Me.lblType.Name = "lblType"
        ' 
        ' cboType
        ' 
        spinEditorButton1.Interval = 100
        spinEditorButton1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.cboType.ButtonsLeft.Add(spinEditorButton1)
        Me.tableLayoutPanel2.SetColumnSpan(Me.cboType, 2)
        resources.ApplyResources(Me.cboType, "cboType")
        Me.cboType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        valueListItem1.DataValue = "UltraCode39Barcode"
        resources.ApplyResources(valueListItem1, "valueListItem1")
        valueListItem1.ForceApplyResources = ""
        valueListItem11.DataValue = "UltraCode128Barcode"
        resources.ApplyResources(valueListItem11, "valueListItem11")
        valueListItem11.ForceApplyResources = ""
        valueListItem12.DataValue = "UltraEanUpcBarcode"
        resources.ApplyResources(valueListItem12, "valueListItem12")
        valueListItem12.ForceApplyResources = ""
        valueListItem13.DataValue = "UltraGs1DataBarBarcode"
        resources.ApplyResources(valueListItem13, "valueListItem13")
        valueListItem13.ForceApplyResources = ""
        valueListItem14.DataValue = "UltraIntelligentMailBarcode"
        resources.ApplyResources(valueListItem14, "valueListItem14")
        valueListItem14.ForceApplyResources = ""
        valueListItem15.DataValue = "UltraRoyalMailBarcode"
        resources.ApplyResources(valueListItem15, "valueListItem15")
        valueListItem15.ForceApplyResources = ""
        valueListItem16.DataValue = "UltraInterleaved2Of5Barcode"
        resources.ApplyResources(valueListItem16, "valueListItem16")
        valueListItem16.ForceApplyResources = ""
        valueListItem17.DataValue = "UltraPdf417Barcode"
        resources.ApplyResources(valueListItem17, "valueListItem17")
        valueListItem17.ForceApplyResources = ""
        valueListItem18.DataValue = "UltraQRCodeBarcode"
        resources.ApplyResources(valueListItem18, "valueListItem18")
        valueListItem18.ForceApplyResources = ""
        Me.cboType.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem1, valueListItem11, valueListItem12, valueListItem13, valueListItem14, valueListItem15, valueListItem16, valueListItem17, valueListItem18})
        Me.cboType.Name = "cboType"
        ' 
        ' lblBarsFillMode
        ' 
        resources.ApplyResources(Me.lblBarsFillMode, "lblBarsFillMode")
        Me.lblBarsFillMode.Name = "lblBarsFillMode"
        ' 
        ' cboBarsFillMode
        ' 
        Me.tableLayoutPanel2.SetColumnSpan(Me.cboBarsFillMode, 2)
        resources.ApplyResources(Me.cboBarsFillMode, "cboBarsFillMode")
        Me.cboBarsFillMode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        valueListItem2.DataValue = "UltraCode39Barcode"
        resources.ApplyResources(valueListItem2, "valueListItem2")
        valueListItem2.ForceApplyResources = ""
        valueListItem3.DataValue = "UltraCode128Barcode"
        resources.ApplyResources(valueListItem3, "valueListItem3")
        valueListItem3.ForceApplyResources = ""
        valueListItem4.DataValue = "UltraEanUpcBarcode"
        resources.ApplyResources(valueListItem4, "valueListItem4")
        valueListItem4.ForceApplyResources = ""
        valueListItem5.DataValue = "UltraGs1DataBarBarcode"
        resources.ApplyResources(valueListItem5, "valueListItem5")
        valueListItem5.ForceApplyResources = ""
        valueListItem6.DataValue = "UltraIntelligentMailBarcode"
        resources.ApplyResources(valueListItem6, "valueListItem6")
        valueListItem6.ForceApplyResources = ""
        valueListItem7.DataValue = "UltraRoyalMailBarcode"
        resources.ApplyResources(valueListItem7, "valueListItem7")
        valueListItem7.ForceApplyResources = ""
        valueListItem8.DataValue = "UltraInterleaved2Of5Barcode"
        resources.ApplyResources(valueListItem8, "valueListItem8")
        valueListItem8.ForceApplyResources = ""
        valueListItem9.DataValue = "UltraPdf417Barcode"
        resources.ApplyResources(valueListItem9, "valueListItem9")
        valueListItem9.ForceApplyResources = ""
        valueListItem10.DataValue = "UltraQRCodeBarcode"
        resources.ApplyResources(valueListItem10, "valueListItem10")
        valueListItem10.ForceApplyResources = ""
        Me.cboBarsFillMode.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem2, valueListItem3, valueListItem4, valueListItem5, valueListItem6, valueListItem7, valueListItem8, valueListItem9, valueListItem10})
        Me.cboBarsFillMode.Name = "cboBarsFillMode"
        ' 
        ' label4
        ' 
        resources.ApplyResources(Me.label4, "label4")
        Me.tableLayoutPanel2.SetColumnSpan(Me.label4, 4)
        Me.label4.Name = "label4"
        ' 
        ' tbXDimension
        ' 
        resources.ApplyResources(Me.tbXDimension, "tbXDimension")
        Me.tbXDimension.MaxValue = 80
        Me.tbXDimension.MinValue = 54
        Me.tbXDimension.Name = "tbXDimension"
        Me.tbXDimension.Padding = New System.Drawing.Size(1, 2)
        Me.tbXDimension.Value = 54
        Me.tbXDimension.ValueObject = 54
        Me.tbXDimension.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.VS2012
        ' 
        ' lblXDimensionValue
        ' 
        resources.ApplyResources(Me.lblXDimensionValue, "lblXDimensionValue")
        Me.lblXDimensionValue.Name = "lblXDimensionValue"
        ' 
        ' tbRatio
        ' 
        resources.ApplyResources(Me.tbRatio, "tbRatio")
        Me.tbRatio.MaxValue = 35
        Me.tbRatio.MinValue = 25
        Me.tbRatio.Name = "tbRatio"
        Me.tbRatio.Padding = New System.Drawing.Size(1, 2)
        Me.tbRatio.Value = 25
        Me.tbRatio.ValueObject = 25
        Me.tbRatio.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.VS2012
        ' 
        ' lblRatioValue
        ' 
        resources.ApplyResources(Me.lblRatioValue, "lblRatioValue")
        Me.lblRatioValue.Name = "lblRatioValue"
        ' 
        ' SplitterTop
        ' 
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 80
        ' 
        ' PanelTop
        ' 
        ' 
        ' PanelTop.ClientArea
        ' 
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        ' 
        ' sampleInfo
        ' 
        Me.sampleInfo.BackColor = System.Drawing.Color.White
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = ""
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        ' 
        ' SampleForm
        ' 
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SampleForm"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tableLayoutPanel2.ResumeLayout(False)
        Me.tableLayoutPanel2.PerformLayout()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBarsFillMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbXDimension, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Private WithEvents BarcodeContainer As System.Windows.Forms.Panel
    Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents tableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblRatio As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblXDimension As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblType As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblBarsFillMode As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboBarsFillMode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents tbXDimension As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblXDimensionValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents tbRatio As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblRatioValue As Infragistics.Win.Misc.UltraLabel
End Class
