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
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.utbTransitionDuration = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblBrushOutline = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpBrush = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ucpBrushOutline = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblBrush = New Infragistics.Win.Misc.UltraLabel()
        Me.utbOuterEndExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbOuterStartExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbInnerEndExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbEndValue = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbStartValue = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblEndValue = New Infragistics.Win.Misc.UltraLabel()
        Me.lblStartValue = New Infragistics.Win.Misc.UltraLabel()
        Me.lblInnerStartExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.utbInnerStartExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblOuterStartExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.lblInnerEndExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.lblOuterEndExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTransitionDuration = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.utbTransitionDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpBrush, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpBrushOutline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbOuterEndExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbOuterStartExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbInnerEndExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbEndValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbStartValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbInnerStartExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.Style = CType(9, Infragistics.Win.UltraWinForm.UltraFormStyle)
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
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.utbTransitionDuration, 3, 13)
        Me.tableLayoutPanel1.Controls.Add(Me.lblBrushOutline, 1, 17)
        Me.tableLayoutPanel1.Controls.Add(Me.ucpBrush, 3, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.ucpBrushOutline, 3, 17)
        Me.tableLayoutPanel1.Controls.Add(Me.lblBrush, 1, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.utbOuterEndExtent, 3, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.utbOuterStartExtent, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.utbInnerEndExtent, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.utbEndValue, 3, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.utbStartValue, 3, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblEndValue, 1, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.lblStartValue, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblInnerStartExtent, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.utbInnerStartExtent, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblOuterStartExtent, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblInnerEndExtent, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.lblOuterEndExtent, 1, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblTransitionDuration, 1, 13)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'utbTransitionDuration
        '
        resources.ApplyResources(Me.utbTransitionDuration, "utbTransitionDuration")
        Me.utbTransitionDuration.Name = "utbTransitionDuration"
        Me.utbTransitionDuration.Padding = New System.Drawing.Size(1, 2)
        '
        'lblBrushOutline
        '
        resources.ApplyResources(Me.lblBrushOutline, "lblBrushOutline")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblBrushOutline.Appearance = Appearance1
        Me.lblBrushOutline.Name = "lblBrushOutline"
        '
        'ucpBrush
        '
        resources.ApplyResources(Me.ucpBrush, "ucpBrush")
        Me.ucpBrush.Name = "ucpBrush"
        '
        'ucpBrushOutline
        '
        resources.ApplyResources(Me.ucpBrushOutline, "ucpBrushOutline")
        Me.ucpBrushOutline.Name = "ucpBrushOutline"
        '
        'lblBrush
        '
        resources.ApplyResources(Me.lblBrush, "lblBrush")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblBrush.Appearance = Appearance2
        Me.lblBrush.Name = "lblBrush"
        '
        'utbOuterEndExtent
        '
        resources.ApplyResources(Me.utbOuterEndExtent, "utbOuterEndExtent")
        Me.utbOuterEndExtent.Name = "utbOuterEndExtent"
        Me.utbOuterEndExtent.Padding = New System.Drawing.Size(1, 2)
        '
        'utbOuterStartExtent
        '
        resources.ApplyResources(Me.utbOuterStartExtent, "utbOuterStartExtent")
        Me.utbOuterStartExtent.Name = "utbOuterStartExtent"
        Me.utbOuterStartExtent.Padding = New System.Drawing.Size(1, 2)
        '
        'utbInnerEndExtent
        '
        resources.ApplyResources(Me.utbInnerEndExtent, "utbInnerEndExtent")
        Me.utbInnerEndExtent.Name = "utbInnerEndExtent"
        Me.utbInnerEndExtent.Padding = New System.Drawing.Size(1, 2)
        '
        'utbEndValue
        '
        resources.ApplyResources(Me.utbEndValue, "utbEndValue")
        Me.utbEndValue.Name = "utbEndValue"
        Me.utbEndValue.Padding = New System.Drawing.Size(1, 2)
        '
        'utbStartValue
        '
        resources.ApplyResources(Me.utbStartValue, "utbStartValue")
        Me.utbStartValue.Name = "utbStartValue"
        Me.utbStartValue.Padding = New System.Drawing.Size(1, 2)
        '
        'lblEndValue
        '
        resources.ApplyResources(Me.lblEndValue, "lblEndValue")
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblEndValue.Appearance = Appearance3
        Me.lblEndValue.Name = "lblEndValue"
        '
        'lblStartValue
        '
        resources.ApplyResources(Me.lblStartValue, "lblStartValue")
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblStartValue.Appearance = Appearance4
        Me.lblStartValue.Name = "lblStartValue"
        '
        'lblInnerStartExtent
        '
        resources.ApplyResources(Me.lblInnerStartExtent, "lblInnerStartExtent")
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblInnerStartExtent.Appearance = Appearance5
        Me.lblInnerStartExtent.Name = "lblInnerStartExtent"
        '
        'utbInnerStartExtent
        '
        resources.ApplyResources(Me.utbInnerStartExtent, "utbInnerStartExtent")
        Me.utbInnerStartExtent.Name = "utbInnerStartExtent"
        Me.utbInnerStartExtent.Padding = New System.Drawing.Size(1, 2)
        '
        'lblOuterStartExtent
        '
        resources.ApplyResources(Me.lblOuterStartExtent, "lblOuterStartExtent")
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblOuterStartExtent.Appearance = Appearance6
        Me.lblOuterStartExtent.Name = "lblOuterStartExtent"
        '
        'lblInnerEndExtent
        '
        resources.ApplyResources(Me.lblInnerEndExtent, "lblInnerEndExtent")
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblInnerEndExtent.Appearance = Appearance7
        Me.lblInnerEndExtent.Name = "lblInnerEndExtent"
        '
        'lblOuterEndExtent
        '
        resources.ApplyResources(Me.lblOuterEndExtent, "lblOuterEndExtent")
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblOuterEndExtent.Appearance = Appearance8
        Me.lblOuterEndExtent.Name = "lblOuterEndExtent"
        '
        'lblTransitionDuration
        '
        resources.ApplyResources(Me.lblTransitionDuration, "lblTransitionDuration")
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblTransitionDuration.Appearance = Appearance9
        Me.lblTransitionDuration.Name = "lblTransitionDuration"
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
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.utbTransitionDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpBrush, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpBrushOutline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbOuterEndExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbOuterStartExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbInnerEndExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbEndValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbStartValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbInnerStartExtent, System.ComponentModel.ISupportInitialize).EndInit()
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
    Private WithEvents utbTransitionDuration As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblBrushOutline As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpBrush As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ucpBrushOutline As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents lblBrush As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbOuterEndExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbOuterStartExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbInnerEndExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbEndValue As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbStartValue As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblEndValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblStartValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblInnerStartExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbInnerStartExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblOuterStartExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblInnerEndExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblOuterEndExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblTransitionDuration As Infragistics.Win.Misc.UltraLabel
End Class
