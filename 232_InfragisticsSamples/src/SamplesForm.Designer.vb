Imports Microsoft.VisualBasic
Imports System
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SamplesForm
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ucpPivotOutline = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ucpPivotBrush = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ucpNeedleOutline = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.cboPivotShape = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboNeedleShape = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblPivotOutline = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpNeedleBrush = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblPivotBrush = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNeedleOutline = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNeedleBrush = New Infragistics.Win.Misc.UltraLabel()
        Me.gbxNeedleBrushes = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblPivotShape = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNeedleShape = New Infragistics.Win.Misc.UltraLabel()
        Me.gbxNeedleShapes = New Infragistics.Win.Misc.UltraGroupBox()
        Me.utbEndWidthRatio = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbStartWidthRatio = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblEndWidthRatio = New Infragistics.Win.Misc.UltraLabel()
        Me.lblStartWidthRatio = New Infragistics.Win.Misc.UltraLabel()
        Me.utbEndExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblEndExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.utbStartExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblStartExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNeedleValue = New Infragistics.Win.Misc.UltraLabel()
        Me.utbNeedleValue = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.btnResetToOriginalValues = New Infragistics.Win.Misc.UltraButton()
        Me.gbxNeedleSizing = New Infragistics.Win.Misc.UltraGroupBox()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.ucpPivotOutline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpPivotBrush, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpNeedleOutline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPivotShape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNeedleShape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpNeedleBrush, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxNeedleBrushes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxNeedleShapes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbEndWidthRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbStartWidthRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbEndExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbStartExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbNeedleValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxNeedleSizing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2013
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
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.ucpPivotOutline, 3, 21)
        Me.tableLayoutPanel1.Controls.Add(Me.ucpPivotBrush, 3, 20)
        Me.tableLayoutPanel1.Controls.Add(Me.ucpNeedleOutline, 3, 19)
        Me.tableLayoutPanel1.Controls.Add(Me.cboPivotShape, 3, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.cboNeedleShape, 3, 14)
        Me.tableLayoutPanel1.Controls.Add(Me.lblPivotOutline, 1, 21)
        Me.tableLayoutPanel1.Controls.Add(Me.ucpNeedleBrush, 3, 18)
        Me.tableLayoutPanel1.Controls.Add(Me.lblPivotBrush, 1, 20)
        Me.tableLayoutPanel1.Controls.Add(Me.lblNeedleOutline, 1, 19)
        Me.tableLayoutPanel1.Controls.Add(Me.lblNeedleBrush, 1, 18)
        Me.tableLayoutPanel1.Controls.Add(Me.gbxNeedleBrushes, 1, 17)
        Me.tableLayoutPanel1.Controls.Add(Me.lblPivotShape, 1, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.lblNeedleShape, 1, 14)
        Me.tableLayoutPanel1.Controls.Add(Me.gbxNeedleShapes, 1, 13)
        Me.tableLayoutPanel1.Controls.Add(Me.utbEndWidthRatio, 3, 10)
        Me.tableLayoutPanel1.Controls.Add(Me.utbStartWidthRatio, 3, 8)
        Me.tableLayoutPanel1.Controls.Add(Me.lblEndWidthRatio, 1, 10)
        Me.tableLayoutPanel1.Controls.Add(Me.lblStartWidthRatio, 1, 8)
        Me.tableLayoutPanel1.Controls.Add(Me.utbEndExtent, 3, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.lblEndExtent, 1, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.utbStartExtent, 3, 4)
        Me.tableLayoutPanel1.Controls.Add(Me.lblStartExtent, 1, 4)
        Me.tableLayoutPanel1.Controls.Add(Me.lblNeedleValue, 1, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.utbNeedleValue, 3, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.btnResetToOriginalValues, 1, 23)
        Me.tableLayoutPanel1.Controls.Add(Me.gbxNeedleSizing, 1, 1)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'ucpPivotOutline
        '
        resources.ApplyResources(Me.ucpPivotOutline, "ucpPivotOutline")
        Me.ucpPivotOutline.Name = "ucpPivotOutline"
        '
        'ucpPivotBrush
        '
        resources.ApplyResources(Me.ucpPivotBrush, "ucpPivotBrush")
        Me.ucpPivotBrush.Name = "ucpPivotBrush"
        '
        'ucpNeedleOutline
        '
        resources.ApplyResources(Me.ucpNeedleOutline, "ucpNeedleOutline")
        Me.ucpNeedleOutline.Name = "ucpNeedleOutline"
        '
        'cboPivotShape
        '
        resources.ApplyResources(Me.cboPivotShape, "cboPivotShape")
        Me.cboPivotShape.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPivotShape.Name = "cboPivotShape"
        '
        'cboNeedleShape
        '
        resources.ApplyResources(Me.cboNeedleShape, "cboNeedleShape")
        Me.cboNeedleShape.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboNeedleShape.Name = "cboNeedleShape"
        '
        'lblPivotOutline
        '
        resources.ApplyResources(Me.lblPivotOutline, "lblPivotOutline")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblPivotOutline.Appearance = Appearance1
        Me.lblPivotOutline.Name = "lblPivotOutline"
        '
        'ucpNeedleBrush
        '
        resources.ApplyResources(Me.ucpNeedleBrush, "ucpNeedleBrush")
        Me.ucpNeedleBrush.Name = "ucpNeedleBrush"
        '
        'lblPivotBrush
        '
        resources.ApplyResources(Me.lblPivotBrush, "lblPivotBrush")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblPivotBrush.Appearance = Appearance2
        Me.lblPivotBrush.Name = "lblPivotBrush"
        '
        'lblNeedleOutline
        '
        resources.ApplyResources(Me.lblNeedleOutline, "lblNeedleOutline")
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblNeedleOutline.Appearance = Appearance3
        Me.lblNeedleOutline.Name = "lblNeedleOutline"
        '
        'lblNeedleBrush
        '
        resources.ApplyResources(Me.lblNeedleBrush, "lblNeedleBrush")
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblNeedleBrush.Appearance = Appearance4
        Me.lblNeedleBrush.Name = "lblNeedleBrush"
        '
        'gbxNeedleBrushes
        '
        Me.gbxNeedleBrushes.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Me.tableLayoutPanel1.SetColumnSpan(Me.gbxNeedleBrushes, 3)
        resources.ApplyResources(Me.gbxNeedleBrushes, "gbxNeedleBrushes")
        Me.gbxNeedleBrushes.Name = "gbxNeedleBrushes"
        '
        'lblPivotShape
        '
        resources.ApplyResources(Me.lblPivotShape, "lblPivotShape")
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblPivotShape.Appearance = Appearance5
        Me.lblPivotShape.Name = "lblPivotShape"
        '
        'lblNeedleShape
        '
        resources.ApplyResources(Me.lblNeedleShape, "lblNeedleShape")
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblNeedleShape.Appearance = Appearance6
        Me.lblNeedleShape.Name = "lblNeedleShape"
        '
        'gbxNeedleShapes
        '
        Me.gbxNeedleShapes.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Me.tableLayoutPanel1.SetColumnSpan(Me.gbxNeedleShapes, 3)
        resources.ApplyResources(Me.gbxNeedleShapes, "gbxNeedleShapes")
        Me.gbxNeedleShapes.Name = "gbxNeedleShapes"
        '
        'utbEndWidthRatio
        '
        resources.ApplyResources(Me.utbEndWidthRatio, "utbEndWidthRatio")
        Me.utbEndWidthRatio.MaxValue = 100
        Me.utbEndWidthRatio.Name = "utbEndWidthRatio"
        Me.utbEndWidthRatio.Padding = New System.Drawing.Size(1, 2)
        '
        'utbStartWidthRatio
        '
        resources.ApplyResources(Me.utbStartWidthRatio, "utbStartWidthRatio")
        Me.utbStartWidthRatio.MaxValue = 100
        Me.utbStartWidthRatio.Name = "utbStartWidthRatio"
        Me.utbStartWidthRatio.Padding = New System.Drawing.Size(1, 2)
        '
        'lblEndWidthRatio
        '
        resources.ApplyResources(Me.lblEndWidthRatio, "lblEndWidthRatio")
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblEndWidthRatio.Appearance = Appearance7
        Me.lblEndWidthRatio.Name = "lblEndWidthRatio"
        '
        'lblStartWidthRatio
        '
        resources.ApplyResources(Me.lblStartWidthRatio, "lblStartWidthRatio")
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblStartWidthRatio.Appearance = Appearance8
        Me.lblStartWidthRatio.Name = "lblStartWidthRatio"
        '
        'utbEndExtent
        '
        resources.ApplyResources(Me.utbEndExtent, "utbEndExtent")
        Me.utbEndExtent.MaxValue = 100
        Me.utbEndExtent.Name = "utbEndExtent"
        Me.utbEndExtent.Padding = New System.Drawing.Size(1, 2)
        '
        'lblEndExtent
        '
        resources.ApplyResources(Me.lblEndExtent, "lblEndExtent")
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblEndExtent.Appearance = Appearance9
        Me.lblEndExtent.Name = "lblEndExtent"
        '
        'utbStartExtent
        '
        resources.ApplyResources(Me.utbStartExtent, "utbStartExtent")
        Me.utbStartExtent.MaxValue = 100
        Me.utbStartExtent.Name = "utbStartExtent"
        Me.utbStartExtent.Padding = New System.Drawing.Size(1, 2)
        '
        'lblStartExtent
        '
        resources.ApplyResources(Me.lblStartExtent, "lblStartExtent")
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.lblStartExtent.Appearance = Appearance10
        Me.lblStartExtent.Name = "lblStartExtent"
        '
        'lblNeedleValue
        '
        resources.ApplyResources(Me.lblNeedleValue, "lblNeedleValue")
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.lblNeedleValue.Appearance = Appearance11
        Me.lblNeedleValue.Name = "lblNeedleValue"
        '
        'utbNeedleValue
        '
        resources.ApplyResources(Me.utbNeedleValue, "utbNeedleValue")
        Me.utbNeedleValue.MaxValue = 100
        Me.utbNeedleValue.Name = "utbNeedleValue"
        Me.utbNeedleValue.Padding = New System.Drawing.Size(1, 2)
        '
        'btnResetToOriginalValues
        '
        Me.tableLayoutPanel1.SetColumnSpan(Me.btnResetToOriginalValues, 3)
        resources.ApplyResources(Me.btnResetToOriginalValues, "btnResetToOriginalValues")
        Me.btnResetToOriginalValues.Name = "btnResetToOriginalValues"
        Me.btnResetToOriginalValues.ShowFocusRect = False
        '
        'gbxNeedleSizing
        '
        Me.gbxNeedleSizing.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Me.tableLayoutPanel1.SetColumnSpan(Me.gbxNeedleSizing, 3)
        resources.ApplyResources(Me.gbxNeedleSizing, "gbxNeedleSizing")
        Me.gbxNeedleSizing.Name = "gbxNeedleSizing"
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
        'SamplesForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SamplesForm"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.ucpPivotOutline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpPivotBrush, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpNeedleOutline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPivotShape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNeedleShape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpNeedleBrush, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxNeedleBrushes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxNeedleShapes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbEndWidthRatio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbStartWidthRatio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbEndExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbStartExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbNeedleValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxNeedleSizing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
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
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents ucpPivotOutline As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ucpPivotBrush As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ucpNeedleOutline As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents cboPivotShape As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboNeedleShape As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblPivotOutline As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpNeedleBrush As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents lblPivotBrush As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblNeedleOutline As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblNeedleBrush As Infragistics.Win.Misc.UltraLabel
    Private WithEvents gbxNeedleBrushes As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblPivotShape As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblNeedleShape As Infragistics.Win.Misc.UltraLabel
    Private WithEvents gbxNeedleShapes As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents utbEndWidthRatio As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbStartWidthRatio As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblEndWidthRatio As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblStartWidthRatio As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbEndExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblEndExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbStartExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblStartExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblNeedleValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbNeedleValue As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents btnResetToOriginalValues As Infragistics.Win.Misc.UltraButton
    Private WithEvents gbxNeedleSizing As Infragistics.Win.Misc.UltraGroupBox

End Class
