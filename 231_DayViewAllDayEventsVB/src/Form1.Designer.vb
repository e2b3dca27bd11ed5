<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.UltraLabel_Sample_Description = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.UltraGroupBox_PreferredMaxHeight = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraNumericEditor_PreferredMaxHeight = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGroupBox_Scrolling = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraComboEditor_Scrolling = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.dayView = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.UltraGroupBox_PreferredMaxHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox_PreferredMaxHeight.SuspendLayout()
        CType(Me.UltraNumericEditor_PreferredMaxHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox_Scrolling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox_Scrolling.SuspendLayout()
        CType(Me.UltraComboEditor_Scrolling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dayView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraLabel_Sample_Description)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        '
        'UltraLabel_Sample_Description
        '
        resources.ApplyResources(Me.UltraLabel_Sample_Description, "UltraLabel_Sample_Description")
        Me.UltraLabel_Sample_Description.Name = "UltraLabel_Sample_Description"
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.UltraGroupBox_PreferredMaxHeight)
        Me.SplitContainer2.Panel1.Controls.Add(Me.UltraGroupBox_Scrolling)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dayView)
        '
        'UltraGroupBox_PreferredMaxHeight
        '
        Me.UltraGroupBox_PreferredMaxHeight.Controls.Add(Me.UltraNumericEditor_PreferredMaxHeight)
        resources.ApplyResources(Me.UltraGroupBox_PreferredMaxHeight, "UltraGroupBox_PreferredMaxHeight")
        Me.UltraGroupBox_PreferredMaxHeight.Name = "UltraGroupBox_PreferredMaxHeight"
        '
        'UltraNumericEditor_PreferredMaxHeight
        '
        resources.ApplyResources(Me.UltraNumericEditor_PreferredMaxHeight, "UltraNumericEditor_PreferredMaxHeight")
        Me.UltraNumericEditor_PreferredMaxHeight.Name = "UltraNumericEditor_PreferredMaxHeight"
        Me.UltraNumericEditor_PreferredMaxHeight.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        '
        'UltraGroupBox_Scrolling
        '
        Me.UltraGroupBox_Scrolling.Controls.Add(Me.UltraComboEditor_Scrolling)
        resources.ApplyResources(Me.UltraGroupBox_Scrolling, "UltraGroupBox_Scrolling")
        Me.UltraGroupBox_Scrolling.Name = "UltraGroupBox_Scrolling"
        '
        'UltraComboEditor_Scrolling
        '
        ValueListItem1.DataValue = "None"
        resources.ApplyResources(ValueListItem1, "ValueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "ScrollButtons"
        resources.ApplyResources(ValueListItem2, "ValueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "ScrollBars"
        resources.ApplyResources(ValueListItem3, "ValueListItem3")
        ValueListItem3.ForceApplyResources = ""
        ValueListItem4.DataValue = "ScrollButtonsAndScrollBars"
        resources.ApplyResources(ValueListItem4, "ValueListItem4")
        ValueListItem4.ForceApplyResources = ""
        Me.UltraComboEditor_Scrolling.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        resources.ApplyResources(Me.UltraComboEditor_Scrolling, "UltraComboEditor_Scrolling")
        Me.UltraComboEditor_Scrolling.Name = "UltraComboEditor_Scrolling"
        '
        'dayView
        '
        Me.dayView.CalendarInfo = Me.UltraCalendarInfo1
        Me.dayView.CalendarLook = Me.UltraCalendarLook1
        resources.ApplyResources(Me.dayView, "dayView")
        Me.dayView.Name = "dayView"
        '
        'UltraCalendarInfo1.DataBindingsForAppointments
        '
        Me.UltraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        '
        'UltraCalendarInfo1.DataBindingsForOwners
        '
        Me.UltraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form1"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.UltraGroupBox_PreferredMaxHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox_PreferredMaxHeight.ResumeLayout(False)
        Me.UltraGroupBox_PreferredMaxHeight.PerformLayout()
        CType(Me.UltraNumericEditor_PreferredMaxHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox_Scrolling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox_Scrolling.ResumeLayout(False)
        Me.UltraGroupBox_Scrolling.PerformLayout()
        CType(Me.UltraComboEditor_Scrolling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dayView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraLabel_Sample_Description As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox_PreferredMaxHeight As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraNumericEditor_PreferredMaxHeight As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox_Scrolling As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraComboEditor_Scrolling As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents dayView As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook

End Class
