Partial Class FormToolBarFilterSamples
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        ' Dispose unmanaged resources
        If disposing Then

            ' Dispose of any locally created disposable objects
            If Not logo Is Nothing Then
                logo.Dispose()
            End If

            ' Dispose of any components in this form's component list
            If Not components Is Nothing Then
                components.Dispose()
            End If

        End If

        'Call the base class Dispose
        MyBase.Dispose(disposing)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormToolBarFilterSamples))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.tabPageDrawBasic = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.checkBoxToolSeparatorDrawFilter = New System.Windows.Forms.CheckBox
        Me.ucToolbarsManagerDraw = New UltraWinToolBar_Filter_Samples_VB.UCToolbarsManagerSample
        Me.checkBoxShowVisualCuesDraw = New System.Windows.Forms.CheckBox
        Me.lblDraw = New System.Windows.Forms.Label
        Me.tabPageDrawLogo = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.checkBoxLogoDrawFilter = New System.Windows.Forms.CheckBox
        Me.tabPageCreationBasic = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.checkBoxWrapToolbarButtonsCreationFilter = New System.Windows.Forms.CheckBox
        Me.checkBoxShowVisualCuesCreation = New System.Windows.Forms.CheckBox
        Me.tabPagecreationPopupMenu = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.labelPopupMenuCreation = New System.Windows.Forms.Label
        Me.ucToolbarsManagerCreation = New UltraWinToolBar_Filter_Samples_VB.UCToolbarsManagerSample
        Me.lblCreation = New System.Windows.Forms.Label
        Me.tabPageDraw = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tabControlDraw = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.tabSharedControlsDraw = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tabPageCreation = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tabControlCreation = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.tabSharedControlsCreation = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tabControlMain = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.tabSharedControlsMain = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tabPageDrawBasic.SuspendLayout()
        Me.tabPageDrawLogo.SuspendLayout()
        Me.tabPageCreationBasic.SuspendLayout()
        Me.tabPagecreationPopupMenu.SuspendLayout()
        Me.tabPageDraw.SuspendLayout()
        CType(Me.tabControlDraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlDraw.SuspendLayout()
        Me.tabSharedControlsDraw.SuspendLayout()
        Me.tabPageCreation.SuspendLayout()
        CType(Me.tabControlCreation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlCreation.SuspendLayout()
        Me.tabSharedControlsCreation.SuspendLayout()
        CType(Me.tabControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabPageDrawBasic
        '
        Me.tabPageDrawBasic.Controls.Add(Me.checkBoxToolSeparatorDrawFilter)
        Me.tabPageDrawBasic.Controls.Add(Me.ucToolbarsManagerDraw)
        Me.tabPageDrawBasic.Controls.Add(Me.checkBoxShowVisualCuesDraw)
        Me.tabPageDrawBasic.Controls.Add(Me.lblDraw)
        resources.ApplyResources(Me.tabPageDrawBasic, "tabPageDrawBasic")
        Me.tabPageDrawBasic.Name = "tabPageDrawBasic"
        '
        'checkBoxToolSeparatorDrawFilter
        '
        Me.checkBoxToolSeparatorDrawFilter.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.checkBoxToolSeparatorDrawFilter, "checkBoxToolSeparatorDrawFilter")
        Me.checkBoxToolSeparatorDrawFilter.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxToolSeparatorDrawFilter.Name = "checkBoxToolSeparatorDrawFilter"
        Me.checkBoxToolSeparatorDrawFilter.UseVisualStyleBackColor = False
        '
        'ucToolbarsManagerDraw
        '
        Me.ucToolbarsManagerDraw.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.ucToolbarsManagerDraw, "ucToolbarsManagerDraw")
        Me.ucToolbarsManagerDraw.Name = "ucToolbarsManagerDraw"
        '
        'checkBoxShowVisualCuesDraw
        '
        Me.checkBoxShowVisualCuesDraw.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxShowVisualCuesDraw.Checked = True
        Me.checkBoxShowVisualCuesDraw.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.checkBoxShowVisualCuesDraw, "checkBoxShowVisualCuesDraw")
        Me.checkBoxShowVisualCuesDraw.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxShowVisualCuesDraw.Name = "checkBoxShowVisualCuesDraw"
        Me.checkBoxShowVisualCuesDraw.UseVisualStyleBackColor = False
        '
        'lblDraw
        '
        Me.lblDraw.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblDraw, "lblDraw")
        Me.lblDraw.ForeColor = System.Drawing.Color.Blue
        Me.lblDraw.Name = "lblDraw"
        '
        'tabPageDrawLogo
        '
        Me.tabPageDrawLogo.Controls.Add(Me.checkBoxLogoDrawFilter)
        resources.ApplyResources(Me.tabPageDrawLogo, "tabPageDrawLogo")
        Me.tabPageDrawLogo.Name = "tabPageDrawLogo"
        '
        'checkBoxLogoDrawFilter
        '
        Me.checkBoxLogoDrawFilter.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.checkBoxLogoDrawFilter, "checkBoxLogoDrawFilter")
        Me.checkBoxLogoDrawFilter.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxLogoDrawFilter.Name = "checkBoxLogoDrawFilter"
        Me.checkBoxLogoDrawFilter.UseVisualStyleBackColor = False
        '
        'tabPageCreationBasic
        '
        Me.tabPageCreationBasic.Controls.Add(Me.checkBoxWrapToolbarButtonsCreationFilter)
        Me.tabPageCreationBasic.Controls.Add(Me.ucToolbarsManagerCreation)
        Me.tabPageCreationBasic.Controls.Add(Me.checkBoxShowVisualCuesCreation)
        Me.tabPageCreationBasic.Controls.Add(Me.lblCreation)
        resources.ApplyResources(Me.tabPageCreationBasic, "tabPageCreationBasic")
        Me.tabPageCreationBasic.Name = "tabPageCreationBasic"
        '
        'checkBoxWrapToolbarButtonsCreationFilter
        '
        Me.checkBoxWrapToolbarButtonsCreationFilter.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.checkBoxWrapToolbarButtonsCreationFilter, "checkBoxWrapToolbarButtonsCreationFilter")
        Me.checkBoxWrapToolbarButtonsCreationFilter.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxWrapToolbarButtonsCreationFilter.Name = "checkBoxWrapToolbarButtonsCreationFilter"
        Me.checkBoxWrapToolbarButtonsCreationFilter.UseVisualStyleBackColor = False
        '
        'checkBoxShowVisualCuesCreation
        '
        Me.checkBoxShowVisualCuesCreation.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxShowVisualCuesCreation.Checked = True
        Me.checkBoxShowVisualCuesCreation.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.checkBoxShowVisualCuesCreation, "checkBoxShowVisualCuesCreation")
        Me.checkBoxShowVisualCuesCreation.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxShowVisualCuesCreation.Name = "checkBoxShowVisualCuesCreation"
        Me.checkBoxShowVisualCuesCreation.UseVisualStyleBackColor = False
        '
        'tabPagecreationPopupMenu
        '
        Me.tabPagecreationPopupMenu.Controls.Add(Me.labelPopupMenuCreation)
        resources.ApplyResources(Me.tabPagecreationPopupMenu, "tabPagecreationPopupMenu")
        Me.tabPagecreationPopupMenu.Name = "tabPagecreationPopupMenu"
        '
        'labelPopupMenuCreation
        '
        Me.labelPopupMenuCreation.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.labelPopupMenuCreation, "labelPopupMenuCreation")
        Me.labelPopupMenuCreation.ForeColor = System.Drawing.Color.Blue
        Me.labelPopupMenuCreation.Name = "labelPopupMenuCreation"
        '
        'ucToolbarsManagerCreation
        '
        Me.ucToolbarsManagerCreation.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.ucToolbarsManagerCreation, "ucToolbarsManagerCreation")
        Me.ucToolbarsManagerCreation.Name = "ucToolbarsManagerCreation"
        '
        'lblCreation
        '
        Me.lblCreation.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblCreation, "lblCreation")
        Me.lblCreation.ForeColor = System.Drawing.Color.Blue
        Me.lblCreation.Name = "lblCreation"
        '
        'tabPageDraw
        '
        Me.tabPageDraw.Controls.Add(Me.tabControlDraw)
        resources.ApplyResources(Me.tabPageDraw, "tabPageDraw")
        Me.tabPageDraw.Name = "tabPageDraw"
        '
        'tabControlDraw
        '
        Me.tabControlDraw.Controls.Add(Me.tabSharedControlsDraw)
        Me.tabControlDraw.Controls.Add(Me.tabPageDrawBasic)
        Me.tabControlDraw.Controls.Add(Me.tabPageDrawLogo)
        resources.ApplyResources(Me.tabControlDraw, "tabControlDraw")
        Me.tabControlDraw.Name = "tabControlDraw"
        Me.tabControlDraw.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.ucToolbarsManagerDraw, Me.checkBoxShowVisualCuesDraw, Me.lblDraw})
        Me.tabControlDraw.SharedControlsPage = Me.tabSharedControlsDraw
        Me.tabControlDraw.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop
        UltraTab1.Key = "drawBasic"
        UltraTab1.TabPage = Me.tabPageDrawBasic
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "drawLogo"
        UltraTab2.TabPage = Me.tabPageDrawLogo
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.tabControlDraw.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tabControlDraw.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'tabSharedControlsDraw
        '
        Me.tabSharedControlsDraw.Controls.Add(Me.ucToolbarsManagerDraw)
        Me.tabSharedControlsDraw.Controls.Add(Me.checkBoxShowVisualCuesDraw)
        Me.tabSharedControlsDraw.Controls.Add(Me.lblDraw)
        resources.ApplyResources(Me.tabSharedControlsDraw, "tabSharedControlsDraw")
        Me.tabSharedControlsDraw.Name = "tabSharedControlsDraw"
        '
        'tabPageCreation
        '
        Me.tabPageCreation.Controls.Add(Me.tabControlCreation)
        resources.ApplyResources(Me.tabPageCreation, "tabPageCreation")
        Me.tabPageCreation.Name = "tabPageCreation"
        '
        'tabControlCreation
        '
        Me.tabControlCreation.Controls.Add(Me.tabSharedControlsCreation)
        Me.tabControlCreation.Controls.Add(Me.tabPageCreationBasic)
        Me.tabControlCreation.Controls.Add(Me.tabPagecreationPopupMenu)
        resources.ApplyResources(Me.tabControlCreation, "tabControlCreation")
        Me.tabControlCreation.Name = "tabControlCreation"
        Me.tabControlCreation.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.ucToolbarsManagerCreation, Me.checkBoxShowVisualCuesCreation, Me.lblCreation})
        Me.tabControlCreation.SharedControlsPage = Me.tabSharedControlsCreation
        Me.tabControlCreation.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop
        UltraTab3.Key = "creationBasic"
        UltraTab3.TabPage = Me.tabPageCreationBasic
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.ExcludedSharedControls.AddRange(New System.Windows.Forms.Control() {Me.checkBoxShowVisualCuesCreation})
        UltraTab4.Key = "creationPopupMenu"
        UltraTab4.TabPage = Me.tabPagecreationPopupMenu
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        Me.tabControlCreation.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.tabControlCreation.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'tabSharedControlsCreation
        '
        Me.tabSharedControlsCreation.Controls.Add(Me.ucToolbarsManagerCreation)
        Me.tabSharedControlsCreation.Controls.Add(Me.checkBoxShowVisualCuesCreation)
        Me.tabSharedControlsCreation.Controls.Add(Me.lblCreation)
        resources.ApplyResources(Me.tabSharedControlsCreation, "tabSharedControlsCreation")
        Me.tabSharedControlsCreation.Name = "tabSharedControlsCreation"
        '
        'tabControlMain
        '
        Me.tabControlMain.Controls.Add(Me.tabSharedControlsMain)
        Me.tabControlMain.Controls.Add(Me.tabPageDraw)
        Me.tabControlMain.Controls.Add(Me.tabPageCreation)
        resources.ApplyResources(Me.tabControlMain, "tabControlMain")
        Me.tabControlMain.Name = "tabControlMain"
        Me.tabControlMain.SharedControlsPage = Me.tabSharedControlsMain
        Me.tabControlMain.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab5.Key = "drawFilters"
        UltraTab5.TabPage = Me.tabPageDraw
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        UltraTab6.Key = "creationFilters"
        UltraTab6.TabPage = Me.tabPageCreation
        resources.ApplyResources(UltraTab6, "UltraTab6")
        UltraTab6.ForceApplyResources = ""
        Me.tabControlMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        Me.tabControlMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'tabSharedControlsMain
        '
        resources.ApplyResources(Me.tabSharedControlsMain, "tabSharedControlsMain")
        Me.tabSharedControlsMain.Name = "tabSharedControlsMain"
        '
        'FormToolBarFilterSamples
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.tabControlMain)
        Me.Name = "FormToolBarFilterSamples"
        Me.tabPageDrawBasic.ResumeLayout(False)
        Me.tabPageDrawLogo.ResumeLayout(False)
        Me.tabPageCreationBasic.ResumeLayout(False)
        Me.tabPagecreationPopupMenu.ResumeLayout(False)
        Me.tabPageDraw.ResumeLayout(False)
        CType(Me.tabControlDraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlDraw.ResumeLayout(False)
        Me.tabSharedControlsDraw.ResumeLayout(False)
        Me.tabPageCreation.ResumeLayout(False)
        CType(Me.tabControlCreation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlCreation.ResumeLayout(False)
        Me.tabSharedControlsCreation.ResumeLayout(False)
        CType(Me.tabControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabControlMain As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents tabSharedControlsMain As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabPageDraw As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabControlDraw As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents tabSharedControlsDraw As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabPageDrawBasic As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents checkBoxToolSeparatorDrawFilter As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxShowVisualCuesDraw As System.Windows.Forms.CheckBox
    Friend WithEvents lblDraw As System.Windows.Forms.Label
    Friend WithEvents tabPageDrawLogo As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents checkBoxLogoDrawFilter As System.Windows.Forms.CheckBox
    Friend WithEvents tabPageCreation As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabControlCreation As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents tabSharedControlsCreation As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabPageCreationBasic As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents checkBoxWrapToolbarButtonsCreationFilter As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxShowVisualCuesCreation As System.Windows.Forms.CheckBox
    Friend WithEvents lblCreation As System.Windows.Forms.Label
    Friend WithEvents tabPagecreationPopupMenu As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents labelPopupMenuCreation As System.Windows.Forms.Label
    Friend WithEvents ucToolbarsManagerDraw As UCToolbarsManagerSample
    Friend WithEvents ucToolbarsManagerCreation As UCToolbarsManagerSample
End Class
