<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpinButtonAcceleration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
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

    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SpinButtonAcceleration))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.gbxComboEditor = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.gbxSpinButtonAndEditor = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.gbxSpinEditor = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraCalendarCombo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.gbxAccelerationThreshold = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.numThreshold = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.gbxSpinButtonAcceleration = New Infragistics.Win.Misc.UltraGroupBox()
        Me.osSpinButtonAcceleration = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.gbxComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxComboEditor.SuspendLayout()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxSpinButtonAndEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSpinButtonAndEditor.SuspendLayout()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxSpinEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSpinEditor.SuspendLayout()
        CType(Me.ultraCalendarCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.gbxAccelerationThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAccelerationThreshold.SuspendLayout()
        CType(Me.numThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxSpinButtonAcceleration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSpinButtonAcceleration.SuspendLayout()
        CType(Me.osSpinButtonAcceleration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedCaption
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
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.gbxComboEditor)
        Me.PanelCenter.ClientArea.Controls.Add(Me.gbxSpinButtonAndEditor)
        Me.PanelCenter.ClientArea.Controls.Add(Me.gbxSpinEditor)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'gbxComboEditor
        '
        resources.ApplyResources(Me.gbxComboEditor, "gbxComboEditor")
        Me.gbxComboEditor.Controls.Add(Me.ultraComboEditor1)
        Me.gbxComboEditor.Name = "gbxComboEditor"
        '
        'ultraComboEditor1
        '
        Me.ultraComboEditor1.AlwaysInEditMode = True
        resources.ApplyResources(Me.ultraComboEditor1, "ultraComboEditor1")
        Me.ultraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ultraComboEditor1.Name = "ultraComboEditor1"
        '
        'gbxSpinButtonAndEditor
        '
        resources.ApplyResources(Me.gbxSpinButtonAndEditor, "gbxSpinButtonAndEditor")
        Me.gbxSpinButtonAndEditor.Controls.Add(Me.ultraNumericEditor1)
        Me.gbxSpinButtonAndEditor.Name = "gbxSpinButtonAndEditor"
        '
        'ultraNumericEditor1
        '
        resources.ApplyResources(Me.ultraNumericEditor1, "ultraNumericEditor1")
        Me.ultraNumericEditor1.Name = "ultraNumericEditor1"
        Me.ultraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ultraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        '
        'gbxSpinEditor
        '
        resources.ApplyResources(Me.gbxSpinEditor, "gbxSpinEditor")
        Me.gbxSpinEditor.Controls.Add(Me.ultraCalendarCombo1)
        Me.gbxSpinEditor.Name = "gbxSpinEditor"
        '
        'ultraCalendarCombo1
        '
        resources.ApplyResources(Me.ultraCalendarCombo1, "ultraCalendarCombo1")
        Me.ultraCalendarCombo1.DateButtons.Add(DateButton1)
        Me.ultraCalendarCombo1.Name = "ultraCalendarCombo1"
        Me.ultraCalendarCombo1.NonAutoSizeHeight = 21
        Me.ultraCalendarCombo1.Value = New Date(2014, 3, 18, 0, 0, 0, 0)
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
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxAccelerationThreshold)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxSpinButtonAcceleration)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'gbxAccelerationThreshold
        '
        resources.ApplyResources(Me.gbxAccelerationThreshold, "gbxAccelerationThreshold")
        Me.gbxAccelerationThreshold.Controls.Add(Me.ultraLabel2)
        Me.gbxAccelerationThreshold.Controls.Add(Me.numThreshold)
        Me.gbxAccelerationThreshold.Controls.Add(Me.ultraLabel1)
        Me.gbxAccelerationThreshold.Name = "gbxAccelerationThreshold"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'numThreshold
        '
        Me.numThreshold.AlwaysInEditMode = True
        resources.ApplyResources(Me.numThreshold, "numThreshold")
        Me.numThreshold.Name = "numThreshold"
        Me.numThreshold.NullText = "5"
        Me.numThreshold.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numThreshold.Value = 5
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'gbxSpinButtonAcceleration
        '
        resources.ApplyResources(Me.gbxSpinButtonAcceleration, "gbxSpinButtonAcceleration")
        Me.gbxSpinButtonAcceleration.Controls.Add(Me.osSpinButtonAcceleration)
        Me.gbxSpinButtonAcceleration.Name = "gbxSpinButtonAcceleration"
        '
        'osSpinButtonAcceleration
        '
        Me.osSpinButtonAcceleration.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = "Enable "
        ValueListItem2.DataValue = "Disable"
        Me.osSpinButtonAcceleration.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.osSpinButtonAcceleration.ItemSpacingVertical = 5
        resources.ApplyResources(Me.osSpinButtonAcceleration, "osSpinButtonAcceleration")
        Me.osSpinButtonAcceleration.Name = "osSpinButtonAcceleration"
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
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = ""
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'SpinButtonAcceleration
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SpinButtonAcceleration"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.gbxComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxComboEditor.ResumeLayout(False)
        Me.gbxComboEditor.PerformLayout()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxSpinButtonAndEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSpinButtonAndEditor.ResumeLayout(False)
        Me.gbxSpinButtonAndEditor.PerformLayout()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxSpinEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSpinEditor.ResumeLayout(False)
        Me.gbxSpinEditor.PerformLayout()
        CType(Me.ultraCalendarCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        CType(Me.gbxAccelerationThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAccelerationThreshold.ResumeLayout(False)
        Me.gbxAccelerationThreshold.PerformLayout()
        CType(Me.numThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxSpinButtonAcceleration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSpinButtonAcceleration.ResumeLayout(False)
        CType(Me.osSpinButtonAcceleration, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Private WithEvents gbxComboEditor As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents gbxSpinButtonAndEditor As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents gbxSpinEditor As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraCalendarCombo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Private WithEvents gbxAccelerationThreshold As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents numThreshold As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents gbxSpinButtonAcceleration As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents osSpinButtonAcceleration As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl

End Class
