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

        Me.components = New System.ComponentModel.Container

        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel
        Me.ultraGroupBoxA = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraRadioButtonA4 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraRadioButtonA3 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraRadioButtonA1 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraRadioButtonA2 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraGroupBoxB = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraRadioButtonB4 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraRadioButtonB3 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraRadioButtonB1 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraRadioButtonB2 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraGroupBoxC = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraRadioButtonC4 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraRadioButtonC2 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraRadioButtonC1 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.ultraRadioButtonC3 = New Infragistics.Win.UltraWinEditors.UltraRadioButton
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblGroupManager = New Infragistics.Win.Misc.UltraLabel
        Me.chkGroupManager = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblUseStyling = New Infragistics.Win.Misc.UltraLabel
        Me.chkUseStyling = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblAllowAllUp = New Infragistics.Win.Misc.UltraLabel
        Me.chkAllowAllUp = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.ultraGroupBoxA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxA.SuspendLayout()
        CType(Me.ultraRadioButtonA4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraRadioButtonA3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraRadioButtonA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraRadioButtonA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxB.SuspendLayout()
        CType(Me.ultraRadioButtonB4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraRadioButtonB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraRadioButtonB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraRadioButtonB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxC.SuspendLayout()
        CType(Me.ultraRadioButtonC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraRadioButtonC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraRadioButtonC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraRadioButtonC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.chkGroupManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseStyling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowAllUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedTab
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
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
        Appearance1.BackColor = System.Drawing.Color.White
        Me.PanelCenter.Appearance = Appearance1
        Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBoxA)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBoxB)
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGroupBoxC)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        Me.PanelCenter.UseAppStyling = False
        '
        'ultraGroupBoxA
        '
        Me.ultraGroupBoxA.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ultraGroupBoxA.Controls.Add(Me.ultraRadioButtonA4)
        Me.ultraGroupBoxA.Controls.Add(Me.ultraRadioButtonA3)
        Me.ultraGroupBoxA.Controls.Add(Me.ultraRadioButtonA1)
        Me.ultraGroupBoxA.Controls.Add(Me.ultraRadioButtonA2)
        resources.ApplyResources(Me.ultraGroupBoxA, "ultraGroupBoxA")
        Me.ultraGroupBoxA.Name = "ultraGroupBoxA"
        '
        'ultraRadioButtonA4
        '
        resources.ApplyResources(Me.ultraRadioButtonA4, "ultraRadioButtonA4")
        Me.ultraRadioButtonA4.Name = "ultraRadioButtonA4"
        Me.ultraRadioButtonA4.TabStop = False
        Me.ultraRadioButtonA4.UseAppStyling = False
        '
        'ultraRadioButtonA3
        '
        resources.ApplyResources(Me.ultraRadioButtonA3, "ultraRadioButtonA3")
        Me.ultraRadioButtonA3.Name = "ultraRadioButtonA3"
        Me.ultraRadioButtonA3.TabStop = False
        Me.ultraRadioButtonA3.UseAppStyling = False
        '
        'ultraRadioButtonA1
        '
        Me.ultraRadioButtonA1.Checked = True
        resources.ApplyResources(Me.ultraRadioButtonA1, "ultraRadioButtonA1")
        Me.ultraRadioButtonA1.Name = "ultraRadioButtonA1"
        Me.ultraRadioButtonA1.UseAppStyling = False
        '
        'ultraRadioButtonA2
        '
        resources.ApplyResources(Me.ultraRadioButtonA2, "ultraRadioButtonA2")
        Me.ultraRadioButtonA2.Name = "ultraRadioButtonA2"
        Me.ultraRadioButtonA2.TabStop = False
        Me.ultraRadioButtonA2.UseAppStyling = False
        '
        'ultraGroupBoxB
        '
        Me.ultraGroupBoxB.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ultraGroupBoxB.Controls.Add(Me.ultraRadioButtonB4)
        Me.ultraGroupBoxB.Controls.Add(Me.ultraRadioButtonB3)
        Me.ultraGroupBoxB.Controls.Add(Me.ultraRadioButtonB1)
        Me.ultraGroupBoxB.Controls.Add(Me.ultraRadioButtonB2)
        resources.ApplyResources(Me.ultraGroupBoxB, "ultraGroupBoxB")
        Me.ultraGroupBoxB.Name = "ultraGroupBoxB"
        '
        'ultraRadioButtonB4
        '
        resources.ApplyResources(Me.ultraRadioButtonB4, "ultraRadioButtonB4")
        Me.ultraRadioButtonB4.Name = "ultraRadioButtonB4"
        Me.ultraRadioButtonB4.TabStop = False
        Me.ultraRadioButtonB4.UseAppStyling = False
        '
        'ultraRadioButtonB3
        '
        resources.ApplyResources(Me.ultraRadioButtonB3, "ultraRadioButtonB3")
        Me.ultraRadioButtonB3.Name = "ultraRadioButtonB3"
        Me.ultraRadioButtonB3.TabStop = False
        Me.ultraRadioButtonB3.UseAppStyling = False
        '
        'ultraRadioButtonB1
        '
        Me.ultraRadioButtonB1.Checked = True
        resources.ApplyResources(Me.ultraRadioButtonB1, "ultraRadioButtonB1")
        Me.ultraRadioButtonB1.Name = "ultraRadioButtonB1"
        Me.ultraRadioButtonB1.UseAppStyling = False
        '
        'ultraRadioButtonB2
        '
        resources.ApplyResources(Me.ultraRadioButtonB2, "ultraRadioButtonB2")
        Me.ultraRadioButtonB2.Name = "ultraRadioButtonB2"
        Me.ultraRadioButtonB2.TabStop = False
        Me.ultraRadioButtonB2.UseAppStyling = False
        '
        'ultraGroupBoxC
        '
        Me.ultraGroupBoxC.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ultraGroupBoxC.Controls.Add(Me.ultraRadioButtonC4)
        Me.ultraGroupBoxC.Controls.Add(Me.ultraRadioButtonC2)
        Me.ultraGroupBoxC.Controls.Add(Me.ultraRadioButtonC1)
        Me.ultraGroupBoxC.Controls.Add(Me.ultraRadioButtonC3)
        resources.ApplyResources(Me.ultraGroupBoxC, "ultraGroupBoxC")
        Me.ultraGroupBoxC.Name = "ultraGroupBoxC"
        '
        'ultraRadioButtonC4
        '
        resources.ApplyResources(Me.ultraRadioButtonC4, "ultraRadioButtonC4")
        Me.ultraRadioButtonC4.Name = "ultraRadioButtonC4"
        Me.ultraRadioButtonC4.TabStop = False
        Me.ultraRadioButtonC4.UseAppStyling = False
        '
        'ultraRadioButtonC2
        '
        resources.ApplyResources(Me.ultraRadioButtonC2, "ultraRadioButtonC2")
        Me.ultraRadioButtonC2.Name = "ultraRadioButtonC2"
        Me.ultraRadioButtonC2.TabStop = False
        Me.ultraRadioButtonC2.UseAppStyling = False
        '
        'ultraRadioButtonC1
        '
        Me.ultraRadioButtonC1.Checked = True
        resources.ApplyResources(Me.ultraRadioButtonC1, "ultraRadioButtonC1")
        Me.ultraRadioButtonC1.Name = "ultraRadioButtonC1"
        Me.ultraRadioButtonC1.UseAppStyling = False
        '
        'ultraRadioButtonC3
        '
        resources.ApplyResources(Me.ultraRadioButtonC3, "ultraRadioButtonC3")
        Me.ultraRadioButtonC3.Name = "ultraRadioButtonC3"
        Me.ultraRadioButtonC3.TabStop = False
        Me.ultraRadioButtonC3.UseAppStyling = False
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 250
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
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
        Me.tableLayoutPanel1.Controls.Add(Me.lblGroupManager, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.chkGroupManager, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblUseStyling, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.chkUseStyling, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblAllowAllUp, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.chkAllowAllUp, 3, 3)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'lblGroupManager
        '
        resources.ApplyResources(Me.lblGroupManager, "lblGroupManager")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblGroupManager.Appearance = Appearance2
        Me.lblGroupManager.Name = "lblGroupManager"
        '
        'chkGroupManager
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.chkGroupManager.Appearance = Appearance3
        resources.ApplyResources(Me.chkGroupManager, "chkGroupManager")
        Me.chkGroupManager.Name = "chkGroupManager"
        '
        'lblUseStyling
        '
        resources.ApplyResources(Me.lblUseStyling, "lblUseStyling")
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblUseStyling.Appearance = Appearance4
        Me.lblUseStyling.Name = "lblUseStyling"
        '
        'chkUseStyling
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.chkUseStyling.Appearance = Appearance5
        resources.ApplyResources(Me.chkUseStyling, "chkUseStyling")
        Me.chkUseStyling.Name = "chkUseStyling"
        '
        'lblAllowAllUp
        '
        resources.ApplyResources(Me.lblAllowAllUp, "lblAllowAllUp")
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblAllowAllUp.Appearance = Appearance6
        Me.lblAllowAllUp.Name = "lblAllowAllUp"
        '
        'chkAllowAllUp
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.chkAllowAllUp.Appearance = Appearance7
        resources.ApplyResources(Me.chkAllowAllUp, "chkAllowAllUp")
        Me.chkAllowAllUp.Name = "chkAllowAllUp"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 100
        '
        'PanelTop
        '
        Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Tag = "Top"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = ""
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = Nothing
        Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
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
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.ultraGroupBoxA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxA.ResumeLayout(False)
        CType(Me.ultraRadioButtonA4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraRadioButtonA3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraRadioButtonA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraRadioButtonA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxB.ResumeLayout(False)
        CType(Me.ultraRadioButtonB4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraRadioButtonB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraRadioButtonB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraRadioButtonB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxC.ResumeLayout(False)
        CType(Me.ultraRadioButtonC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraRadioButtonC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraRadioButtonC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraRadioButtonC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.chkGroupManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseStyling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowAllUp, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblGroupManager As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblUseStyling As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAllowAllUp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGroupBoxA As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraGroupBoxC As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraGroupBoxB As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraRadioButtonC1 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonC4 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonC2 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonC3 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonB1 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonB4 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonB2 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonB3 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonA1 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonA4 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonA2 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents ultraRadioButtonA3 As Infragistics.Win.UltraWinEditors.UltraRadioButton
    Friend WithEvents chkGroupManager As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkUseStyling As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkAllowAllUp As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
