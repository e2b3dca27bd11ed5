<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPerformAction
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraMonthViewSingle1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents UltraWeekView1 As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPerformAction))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkEnableAlphaBlending = New System.Windows.Forms.CheckBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.PerformAction = New System.Windows.Forms.TabPage()
        Me.chkSimulateShiftKey = New System.Windows.Forms.CheckBox()
        Me.chkSimulateControlKey = New System.Windows.Forms.CheckBox()
        Me.cmdPerform = New System.Windows.Forms.Button()
        Me.lblCurrentState = New System.Windows.Forms.Label()
        Me.lstCurrentState = New System.Windows.Forms.ListBox()
        Me.cboPerformAction = New System.Windows.Forms.ComboBox()
        Me.lblAction = New System.Windows.Forms.Label()
        Me.KeyMappings = New System.Windows.Forms.TabPage()
        Me.cboActionToMap = New System.Windows.Forms.ComboBox()
        Me.lblActionToMap = New System.Windows.Forms.Label()
        Me.lblRequiredState = New System.Windows.Forms.Label()
        Me.lstRequiredState = New System.Windows.Forms.ListBox()
        Me.lblDisallowedState = New System.Windows.Forms.Label()
        Me.lstDisallowedState = New System.Windows.Forms.ListBox()
        Me.cboKeys = New System.Windows.Forms.ComboBox()
        Me.lblKeys = New System.Windows.Forms.Label()
        Me.cmdAddKeyMapping = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraMonthViewSingle1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.UltraWeekView1 = New Infragistics.Win.UltraWinSchedule.UltraWeekView()
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.PerformAction.SuspendLayout()
        Me.KeyMappings.SuspendLayout()
        CType(Me.UltraMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraWeekView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkEnableAlphaBlending)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'chkEnableAlphaBlending
        '
        resources.ApplyResources(Me.chkEnableAlphaBlending, "chkEnableAlphaBlending")
        Me.chkEnableAlphaBlending.Name = "chkEnableAlphaBlending"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.PerformAction)
        Me.TabControl1.Controls.Add(Me.KeyMappings)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'PerformAction
        '
        Me.PerformAction.Controls.Add(Me.chkSimulateShiftKey)
        Me.PerformAction.Controls.Add(Me.chkSimulateControlKey)
        Me.PerformAction.Controls.Add(Me.cmdPerform)
        Me.PerformAction.Controls.Add(Me.lblCurrentState)
        Me.PerformAction.Controls.Add(Me.lstCurrentState)
        Me.PerformAction.Controls.Add(Me.cboPerformAction)
        Me.PerformAction.Controls.Add(Me.lblAction)
        resources.ApplyResources(Me.PerformAction, "PerformAction")
        Me.PerformAction.Name = "PerformAction"
        '
        'chkSimulateShiftKey
        '
        resources.ApplyResources(Me.chkSimulateShiftKey, "chkSimulateShiftKey")
        Me.chkSimulateShiftKey.Name = "chkSimulateShiftKey"
        '
        'chkSimulateControlKey
        '
        resources.ApplyResources(Me.chkSimulateControlKey, "chkSimulateControlKey")
        Me.chkSimulateControlKey.Name = "chkSimulateControlKey"
        '
        'cmdPerform
        '
        resources.ApplyResources(Me.cmdPerform, "cmdPerform")
        Me.cmdPerform.Name = "cmdPerform"
        '
        'lblCurrentState
        '
        resources.ApplyResources(Me.lblCurrentState, "lblCurrentState")
        Me.lblCurrentState.Name = "lblCurrentState"
        '
        'lstCurrentState
        '
        resources.ApplyResources(Me.lstCurrentState, "lstCurrentState")
        Me.lstCurrentState.Name = "lstCurrentState"
        '
        'cboPerformAction
        '
        resources.ApplyResources(Me.cboPerformAction, "cboPerformAction")
        Me.cboPerformAction.Name = "cboPerformAction"
        '
        'lblAction
        '
        resources.ApplyResources(Me.lblAction, "lblAction")
        Me.lblAction.Name = "lblAction"
        '
        'KeyMappings
        '
        Me.KeyMappings.Controls.Add(Me.cboActionToMap)
        Me.KeyMappings.Controls.Add(Me.lblActionToMap)
        Me.KeyMappings.Controls.Add(Me.lblRequiredState)
        Me.KeyMappings.Controls.Add(Me.lstRequiredState)
        Me.KeyMappings.Controls.Add(Me.lblDisallowedState)
        Me.KeyMappings.Controls.Add(Me.lstDisallowedState)
        Me.KeyMappings.Controls.Add(Me.cboKeys)
        Me.KeyMappings.Controls.Add(Me.lblKeys)
        Me.KeyMappings.Controls.Add(Me.cmdAddKeyMapping)
        resources.ApplyResources(Me.KeyMappings, "KeyMappings")
        Me.KeyMappings.Name = "KeyMappings"
        '
        'cboActionToMap
        '
        resources.ApplyResources(Me.cboActionToMap, "cboActionToMap")
        Me.cboActionToMap.Name = "cboActionToMap"
        '
        'lblActionToMap
        '
        resources.ApplyResources(Me.lblActionToMap, "lblActionToMap")
        Me.lblActionToMap.Name = "lblActionToMap"
        '
        'lblRequiredState
        '
        resources.ApplyResources(Me.lblRequiredState, "lblRequiredState")
        Me.lblRequiredState.Name = "lblRequiredState"
        '
        'lstRequiredState
        '
        resources.ApplyResources(Me.lstRequiredState, "lstRequiredState")
        Me.lstRequiredState.Name = "lstRequiredState"
        Me.lstRequiredState.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        '
        'lblDisallowedState
        '
        resources.ApplyResources(Me.lblDisallowedState, "lblDisallowedState")
        Me.lblDisallowedState.Name = "lblDisallowedState"
        '
        'lstDisallowedState
        '
        resources.ApplyResources(Me.lstDisallowedState, "lstDisallowedState")
        Me.lstDisallowedState.Name = "lstDisallowedState"
        Me.lstDisallowedState.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        '
        'cboKeys
        '
        resources.ApplyResources(Me.cboKeys, "cboKeys")
        Me.cboKeys.Name = "cboKeys"
        '
        'lblKeys
        '
        resources.ApplyResources(Me.lblKeys, "lblKeys")
        Me.lblKeys.Name = "lblKeys"
        '
        'cmdAddKeyMapping
        '
        resources.ApplyResources(Me.cmdAddKeyMapping, "cmdAddKeyMapping")
        Me.cmdAddKeyMapping.Name = "cmdAddKeyMapping"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'UltraMonthViewSingle1
        '
        resources.ApplyResources(Me.UltraMonthViewSingle1, "UltraMonthViewSingle1")
        Me.UltraMonthViewSingle1.Name = "UltraMonthViewSingle1"
        '
        'UltraWeekView1
        '
        resources.ApplyResources(Me.UltraWeekView1, "UltraWeekView1")
        Me.UltraWeekView1.Name = "UltraWeekView1"
        '
        'frmPerformAction
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UltraWeekView1)
        Me.Controls.Add(Me.UltraMonthViewSingle1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmPerformAction"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.PerformAction.ResumeLayout(False)
        Me.PerformAction.PerformLayout()
        Me.KeyMappings.ResumeLayout(False)
        Me.KeyMappings.PerformLayout()
        CType(Me.UltraMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraWeekView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkEnableAlphaBlending As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents PerformAction As System.Windows.Forms.TabPage
    Friend WithEvents chkSimulateShiftKey As System.Windows.Forms.CheckBox
    Friend WithEvents chkSimulateControlKey As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPerform As System.Windows.Forms.Button
    Friend WithEvents lblCurrentState As System.Windows.Forms.Label
    Friend WithEvents lstCurrentState As System.Windows.Forms.ListBox
    Friend WithEvents cboPerformAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblAction As System.Windows.Forms.Label
    Friend WithEvents KeyMappings As System.Windows.Forms.TabPage
    Friend WithEvents cboActionToMap As System.Windows.Forms.ComboBox
    Friend WithEvents lblActionToMap As System.Windows.Forms.Label
    Friend WithEvents lblRequiredState As System.Windows.Forms.Label
    Friend WithEvents lstRequiredState As System.Windows.Forms.ListBox
    Friend WithEvents lblDisallowedState As System.Windows.Forms.Label
    Friend WithEvents lstDisallowedState As System.Windows.Forms.ListBox
    Friend WithEvents cboKeys As System.Windows.Forms.ComboBox
    Friend WithEvents lblKeys As System.Windows.Forms.Label
    Friend WithEvents cmdAddKeyMapping As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

End Class
