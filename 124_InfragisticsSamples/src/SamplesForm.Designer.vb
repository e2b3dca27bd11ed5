<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SamplesForm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.utbTransitionDuration = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblTransitionDuration = New Infragistics.Win.Misc.UltraLabel()
        Me.lblScaleBrush = New Infragistics.Win.Misc.UltraLabel()
        Me.lblStartExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.utbStartExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblScaleOversweep = New Infragistics.Win.Misc.UltraLabel()
        Me.lblEndExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.utbEndExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbScaleOversweep = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblSweepDirection = New Infragistics.Win.Misc.UltraLabel()
        Me.cbeSweepDirection = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cpScaleBrush = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblStartExtentValue = New Infragistics.Win.Misc.UltraLabel()
        Me.lblEndExtentValue = New Infragistics.Win.Misc.UltraLabel()
        Me.lblScaleOversweepValue = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTransitionDurationValue = New Infragistics.Win.Misc.UltraLabel()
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
        CType(Me.utbStartExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbEndExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbScaleOversweep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeSweepDirection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cpScaleBrush, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
        Me.UltraFormManager1.FormStyleSettings.Style = CType(9, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_UltraFormManager_Dock_Area_Left
        '
        Me._UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_UltraFormManager_Dock_Area_Right
        '
        Me._UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_UltraFormManager_Dock_Area_Top
        '
        Me._UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_UltraFormManager_Dock_Area_Bottom
        '
        Me._UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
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
        Me.tableLayoutPanel1.Controls.Add(Me.utbTransitionDuration, 3, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.lblTransitionDuration, 1, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.lblScaleBrush, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblStartExtent, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.utbStartExtent, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblScaleOversweep, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblEndExtent, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.utbEndExtent, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.utbScaleOversweep, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblSweepDirection, 1, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.cbeSweepDirection, 3, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.cpScaleBrush, 3, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblStartExtentValue, 4, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblEndExtentValue, 4, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.lblScaleOversweepValue, 4, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblTransitionDurationValue, 4, 11)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'utbTransitionDuration
        '
        resources.ApplyResources(Me.utbTransitionDuration, "utbTransitionDuration")
        Me.utbTransitionDuration.MaxValue = 500
        Me.utbTransitionDuration.Name = "utbTransitionDuration"
        Me.utbTransitionDuration.Padding = New System.Drawing.Size(1, 2)
        Me.utbTransitionDuration.Value = 200
        Me.utbTransitionDuration.ValueObject = 200
        '
        'lblTransitionDuration
        '
        resources.ApplyResources(Me.lblTransitionDuration, "lblTransitionDuration")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblTransitionDuration.Appearance = Appearance1
        Me.lblTransitionDuration.Name = "lblTransitionDuration"
        '
        'lblScaleBrush
        '
        resources.ApplyResources(Me.lblScaleBrush, "lblScaleBrush")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblScaleBrush.Appearance = Appearance2
        Me.lblScaleBrush.Name = "lblScaleBrush"
        '
        'lblStartExtent
        '
        resources.ApplyResources(Me.lblStartExtent, "lblStartExtent")
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblStartExtent.Appearance = Appearance3
        Me.lblStartExtent.Name = "lblStartExtent"
        '
        'utbStartExtent
        '
        resources.ApplyResources(Me.utbStartExtent, "utbStartExtent")
        Me.utbStartExtent.MaxValue = 100
        Me.utbStartExtent.Name = "utbStartExtent"
        Me.utbStartExtent.Padding = New System.Drawing.Size(1, 2)
        Me.utbStartExtent.Value = 50
        Me.utbStartExtent.ValueObject = 50
        '
        'lblScaleOversweep
        '
        resources.ApplyResources(Me.lblScaleOversweep, "lblScaleOversweep")
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblScaleOversweep.Appearance = Appearance4
        Me.lblScaleOversweep.Name = "lblScaleOversweep"
        '
        'lblEndExtent
        '
        resources.ApplyResources(Me.lblEndExtent, "lblEndExtent")
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblEndExtent.Appearance = Appearance5
        Me.lblEndExtent.Name = "lblEndExtent"
        '
        'utbEndExtent
        '
        resources.ApplyResources(Me.utbEndExtent, "utbEndExtent")
        Me.utbEndExtent.MaxValue = 100
        Me.utbEndExtent.Name = "utbEndExtent"
        Me.utbEndExtent.Padding = New System.Drawing.Size(1, 2)
        Me.utbEndExtent.Value = 58
        Me.utbEndExtent.ValueObject = 58
        '
        'utbScaleOversweep
        '
        resources.ApplyResources(Me.utbScaleOversweep, "utbScaleOversweep")
        Me.utbScaleOversweep.MaxValue = 5000
        Me.utbScaleOversweep.Name = "utbScaleOversweep"
        Me.utbScaleOversweep.Padding = New System.Drawing.Size(1, 2)
        Me.utbScaleOversweep.Value = 25
        Me.utbScaleOversweep.ValueObject = 25
        '
        'lblSweepDirection
        '
        resources.ApplyResources(Me.lblSweepDirection, "lblSweepDirection")
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblSweepDirection.Appearance = Appearance6
        Me.lblSweepDirection.Name = "lblSweepDirection"
        '
        'cbeSweepDirection
        '
        Me.tableLayoutPanel1.SetColumnSpan(Me.cbeSweepDirection, 2)
        resources.ApplyResources(Me.cbeSweepDirection, "cbeSweepDirection")
        Me.cbeSweepDirection.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbeSweepDirection.Name = "cbeSweepDirection"
        '
        'cpScaleBrush
        '
        Me.tableLayoutPanel1.SetColumnSpan(Me.cpScaleBrush, 2)
        resources.ApplyResources(Me.cpScaleBrush, "cpScaleBrush")
        Me.cpScaleBrush.Name = "cpScaleBrush"
        '
        'lblStartExtentValue
        '
        resources.ApplyResources(Me.lblStartExtentValue, "lblStartExtentValue")
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblStartExtentValue.Appearance = Appearance7
        Me.lblStartExtentValue.Name = "lblStartExtentValue"
        '
        'lblEndExtentValue
        '
        resources.ApplyResources(Me.lblEndExtentValue, "lblEndExtentValue")
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblEndExtentValue.Appearance = Appearance8
        Me.lblEndExtentValue.Name = "lblEndExtentValue"
        '
        'lblScaleOversweepValue
        '
        resources.ApplyResources(Me.lblScaleOversweepValue, "lblScaleOversweepValue")
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblScaleOversweepValue.Appearance = Appearance9
        Me.lblScaleOversweepValue.Name = "lblScaleOversweepValue"
        '
        'lblTransitionDurationValue
        '
        resources.ApplyResources(Me.lblTransitionDurationValue, "lblTransitionDurationValue")
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.lblTransitionDurationValue.Appearance = Appearance10
        Me.lblTransitionDurationValue.Name = "lblTransitionDurationValue"
        '
        'SamplesForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._UltraFormManager_Dock_Area_Bottom)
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
        CType(Me.utbStartExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbEndExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbScaleOversweep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeSweepDirection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cpScaleBrush, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents utbTransitionDuration As Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblTransitionDuration As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblScaleBrush As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblStartExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbStartExtent As Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblScaleOversweep As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblEndExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbEndExtent As Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbScaleOversweep As Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblSweepDirection As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cbeSweepDirection As Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cpScaleBrush As Win.UltraWinEditors.UltraColorPicker
    Private WithEvents lblStartExtentValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblEndExtentValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblScaleOversweepValue As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblTransitionDurationValue As Infragistics.Win.Misc.UltraLabel
#End Region

End Class
