<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.ultraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraGs1DataBarBarcode1 = New Infragistics.Win.DataVisualization.UltraGs1DataBarBarcode()
        Me.ultraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraCode128Barcode1 = New Infragistics.Win.DataVisualization.UltraCode128Barcode()
        Me.ultraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraCode39Barcode1 = New Infragistics.Win.DataVisualization.UltraCode39Barcode()
        Me.ultraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraEanUpcBarcode1 = New Infragistics.Win.DataVisualization.UltraEanUpcBarcode()
        Me.ultraExplorerBarContainerControl5 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraInterleaved2Of5Barcode1 = New Infragistics.Win.DataVisualization.UltraInterleaved2Of5Barcode()
        Me.ultraExplorerBarContainerControl6 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ultraRoyalMailBarcode1 = New Infragistics.Win.DataVisualization.UltraRoyalMailBarcode()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblShowText = New Infragistics.Win.Misc.UltraLabel()
        Me.chkShowText = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExplorerBar1.SuspendLayout()
        Me.ultraExplorerBarContainerControl1.SuspendLayout()
        Me.ultraExplorerBarContainerControl2.SuspendLayout()
        Me.ultraExplorerBarContainerControl3.SuspendLayout()
        Me.ultraExplorerBarContainerControl4.SuspendLayout()
        Me.ultraExplorerBarContainerControl5.SuspendLayout()
        Me.ultraExplorerBarContainerControl6.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.chkShowText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Custom
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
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
        '_Form1_UltraFormManager_Dock_Area_Right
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
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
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
        'MainPanel
        '
        '
        'MainPanel.ClientArea
        '
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'PanelCenter
        '
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraExplorerBar1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 240
        '
        'PanelRight
        '
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel1)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 80
        '
        'PanelTop
        '
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        '
        'sampleInfo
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
        'ultraExplorerBar1
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.ultraExplorerBar1.Appearance = Appearance2
        Me.ultraExplorerBar1.ColumnCount = 2
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl1)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl2)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl3)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl4)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl5)
        Me.ultraExplorerBar1.Controls.Add(Me.ultraExplorerBarContainerControl6)
        resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
        UltraExplorerBarGroup1.Container = Me.ultraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Settings.ContainerHeight = 68
        resources.ApplyResources(UltraExplorerBarGroup1, "ultraExplorerBarGroup1")
        UltraExplorerBarGroup1.ForceApplyResources = ""
        UltraExplorerBarGroup2.Container = Me.ultraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Settings.ContainerHeight = 68
        resources.ApplyResources(UltraExplorerBarGroup2, "ultraExplorerBarGroup2")
        UltraExplorerBarGroup2.ForceApplyResources = ""
        UltraExplorerBarGroup3.Container = Me.ultraExplorerBarContainerControl3
        UltraExplorerBarGroup3.Settings.ContainerHeight = 68
        resources.ApplyResources(UltraExplorerBarGroup3, "ultraExplorerBarGroup3")
        UltraExplorerBarGroup3.ForceApplyResources = ""
        UltraExplorerBarGroup4.Container = Me.ultraExplorerBarContainerControl4
        UltraExplorerBarGroup4.Settings.ContainerHeight = 68
        resources.ApplyResources(UltraExplorerBarGroup4, "ultraExplorerBarGroup4")
        UltraExplorerBarGroup4.ForceApplyResources = ""
        UltraExplorerBarGroup5.Container = Me.ultraExplorerBarContainerControl5
        UltraExplorerBarGroup5.Settings.ContainerHeight = 68
        resources.ApplyResources(UltraExplorerBarGroup5, "ultraExplorerBarGroup5")
        UltraExplorerBarGroup5.ForceApplyResources = ""
        UltraExplorerBarGroup6.Container = Me.ultraExplorerBarContainerControl6
        UltraExplorerBarGroup6.Settings.ContainerHeight = 68
        resources.ApplyResources(UltraExplorerBarGroup6, "ultraExplorerBarGroup6")
        UltraExplorerBarGroup6.ForceApplyResources = ""
        Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5, UltraExplorerBarGroup6})
        Me.ultraExplorerBar1.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraExplorerBar1.GroupSettings.ContainerHeight = 70
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Bottom = 1
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Left = 1
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 1
        Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Top = 1
        Me.ultraExplorerBar1.GroupSettings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraExplorerBar1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.ultraExplorerBar1.GroupSpacing = 10
        Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
        Me.ultraExplorerBar1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007
        '
        'ultraExplorerBarContainerControl1
        '
        Me.ultraExplorerBarContainerControl1.Controls.Add(Me.ultraGs1DataBarBarcode1)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl1, "ultraExplorerBarContainerControl1")
        Me.ultraExplorerBarContainerControl1.Name = "ultraExplorerBarContainerControl1"
        '
        'ultraGs1DataBarBarcode1
        '
        Me.ultraGs1DataBarBarcode1.Data = "123456789012"
        resources.ApplyResources(Me.ultraGs1DataBarBarcode1, "ultraGs1DataBarBarcode1")
        Me.ultraGs1DataBarBarcode1.ErrorMessageText = "Invalid value! Reference the documentation for the valid barcode Data property val" & _
    "ue structure."
        Me.ultraGs1DataBarBarcode1.Name = "ultraGs1DataBarBarcode1"
        Me.ultraGs1DataBarBarcode1.ShowText = True
        Me.ultraGs1DataBarBarcode1.WidthToHeightRatio = 33.0R
        Me.ultraGs1DataBarBarcode1.XDimension = 0.6R
        '
        'ultraExplorerBarContainerControl2
        '
        Me.ultraExplorerBarContainerControl2.Controls.Add(Me.ultraCode128Barcode1)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl2, "ultraExplorerBarContainerControl2")
        Me.ultraExplorerBarContainerControl2.Name = "ultraExplorerBarContainerControl2"
        '
        'ultraCode128Barcode1
        '
        Me.ultraCode128Barcode1.Data = "Code 128"
        resources.ApplyResources(Me.ultraCode128Barcode1, "ultraCode128Barcode1")
        Me.ultraCode128Barcode1.ErrorMessageText = "Invalid value! Reference the documentation for the valid barcode Data property val" & _
    "ue structure."
        Me.ultraCode128Barcode1.Name = "ultraCode128Barcode1"
        Me.ultraCode128Barcode1.WidthToHeightRatio = 30.0R
        Me.ultraCode128Barcode1.XDimension = 1.016R
        '
        'ultraExplorerBarContainerControl3
        '
        Me.ultraExplorerBarContainerControl3.Controls.Add(Me.ultraCode39Barcode1)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl3, "ultraExplorerBarContainerControl3")
        Me.ultraExplorerBarContainerControl3.Name = "ultraExplorerBarContainerControl3"
        '
        'ultraCode39Barcode1
        '
        Me.ultraCode39Barcode1.Data = "CODE39"
        resources.ApplyResources(Me.ultraCode39Barcode1, "ultraCode39Barcode1")
        Me.ultraCode39Barcode1.ErrorMessageText = "Invalid value! Reference the documentation for the valid barcode Data property val" & _
    "ue structure."
        Me.ultraCode39Barcode1.Name = "ultraCode39Barcode1"
        Me.ultraCode39Barcode1.ShowText = True
        Me.ultraCode39Barcode1.WidthToHeightRatio = 30.0R
        Me.ultraCode39Barcode1.XDimension = 0.33R
        '
        'ultraExplorerBarContainerControl4
        '
        Me.ultraExplorerBarContainerControl4.Controls.Add(Me.ultraEanUpcBarcode1)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl4, "ultraExplorerBarContainerControl4")
        Me.ultraExplorerBarContainerControl4.Name = "ultraExplorerBarContainerControl4"
        '
        'ultraEanUpcBarcode1
        '
        Me.ultraEanUpcBarcode1.CodeType = Infragistics.Controls.Barcodes.EanUpcCodeType.UPC
        Me.ultraEanUpcBarcode1.Data = "12345678901"
        resources.ApplyResources(Me.ultraEanUpcBarcode1, "ultraEanUpcBarcode1")
        Me.ultraEanUpcBarcode1.ErrorMessageText = "Invalid value! Reference the documentation for the valid barcode Data property val" & _
    "ue structure."
        Me.ultraEanUpcBarcode1.Name = "ultraEanUpcBarcode1"
        Me.ultraEanUpcBarcode1.ShowText = True
        Me.ultraEanUpcBarcode1.Stretch = System.Windows.Media.Stretch.Fill
        Me.ultraEanUpcBarcode1.WidthToHeightRatio = 79.0R
        Me.ultraEanUpcBarcode1.XDimension = 0.33R
        '
        'ultraExplorerBarContainerControl5
        '
        Me.ultraExplorerBarContainerControl5.Controls.Add(Me.ultraInterleaved2Of5Barcode1)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl5, "ultraExplorerBarContainerControl5")
        Me.ultraExplorerBarContainerControl5.Name = "ultraExplorerBarContainerControl5"
        '
        'ultraInterleaved2Of5Barcode1
        '
        Me.ultraInterleaved2Of5Barcode1.Data = "01234567"
        resources.ApplyResources(Me.ultraInterleaved2Of5Barcode1, "ultraInterleaved2Of5Barcode1")
        Me.ultraInterleaved2Of5Barcode1.ErrorMessageText = "Invalid value! Reference the documentation for the valid barcode Data property val" & _
    "ue structure."
        Me.ultraInterleaved2Of5Barcode1.Name = "ultraInterleaved2Of5Barcode1"
        Me.ultraInterleaved2Of5Barcode1.ShowText = True
        Me.ultraInterleaved2Of5Barcode1.WidthToHeightRatio = 30.0R
        Me.ultraInterleaved2Of5Barcode1.XDimension = 0.33R
        '
        'ultraExplorerBarContainerControl6
        '
        Me.ultraExplorerBarContainerControl6.Controls.Add(Me.ultraRoyalMailBarcode1)
        resources.ApplyResources(Me.ultraExplorerBarContainerControl6, "ultraExplorerBarContainerControl6")
        Me.ultraExplorerBarContainerControl6.Name = "ultraExplorerBarContainerControl6"
        '
        'ultraRoyalMailBarcode1
        '
        Me.ultraRoyalMailBarcode1.Data = "ROYALMAIL"
        resources.ApplyResources(Me.ultraRoyalMailBarcode1, "ultraRoyalMailBarcode1")
        Me.ultraRoyalMailBarcode1.ErrorMessageText = "Invalid value! Reference the documentation for the valid barcode Data property val" & _
    "ue structure."
        Me.ultraRoyalMailBarcode1.Name = "ultraRoyalMailBarcode1"
        Me.ultraRoyalMailBarcode1.ShowText = True
        Me.ultraRoyalMailBarcode1.WidthToHeightRatio = 11.0R
        Me.ultraRoyalMailBarcode1.XDimension = 0.63R
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.lblShowText, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.chkShowText, 3, 1)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'lblShowText
        '
        resources.ApplyResources(Me.lblShowText, "lblShowText")
        Me.lblShowText.Name = "lblShowText"
        '
        'chkShowText
        '
        resources.ApplyResources(Appearance3, "Appearance2")
        Me.chkShowText.Appearance = Appearance3
        resources.ApplyResources(Me.chkShowText, "chkShowText")
        Me.chkShowText.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowText.Checked = True
        Me.chkShowText.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowText.Name = "chkShowText"
        '
        'SampleForm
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
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExplorerBar1.ResumeLayout(False)
        Me.ultraExplorerBarContainerControl1.ResumeLayout(False)
        Me.ultraExplorerBarContainerControl2.ResumeLayout(False)
        Me.ultraExplorerBarContainerControl3.ResumeLayout(False)
        Me.ultraExplorerBarContainerControl4.ResumeLayout(False)
        Me.ultraExplorerBarContainerControl5.ResumeLayout(False)
        Me.ultraExplorerBarContainerControl6.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.chkShowText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Private WithEvents ultraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraGs1DataBarBarcode1 As Infragistics.Win.DataVisualization.UltraGs1DataBarBarcode
    Private WithEvents ultraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraCode128Barcode1 As Infragistics.Win.DataVisualization.UltraCode128Barcode
    Private WithEvents ultraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraCode39Barcode1 As Infragistics.Win.DataVisualization.UltraCode39Barcode
    Private WithEvents ultraExplorerBarContainerControl4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraEanUpcBarcode1 As Infragistics.Win.DataVisualization.UltraEanUpcBarcode
    Private WithEvents ultraExplorerBarContainerControl5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraInterleaved2Of5Barcode1 As Infragistics.Win.DataVisualization.UltraInterleaved2Of5Barcode
    Private WithEvents ultraExplorerBarContainerControl6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Private WithEvents ultraRoyalMailBarcode1 As Infragistics.Win.DataVisualization.UltraRoyalMailBarcode
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblShowText As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chkShowText As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
