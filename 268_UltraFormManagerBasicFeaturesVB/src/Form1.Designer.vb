<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.Form1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbFrmDisplayStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pgCaptionBtnApp = New System.Windows.Forms.PropertyGrid()
        Me.lblBtnAppearanceDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbCaptionBtnApp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pgCaptionAreaApp = New System.Windows.Forms.PropertyGrid()
        Me.lblCaptionAreaAppearance = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbCaptionAreaApp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form1_Fill_Panel.ClientArea.SuspendLayout
        Me.Form1_Fill_Panel.SuspendLayout
        Me.ultraPanel2.ClientArea.SuspendLayout
        Me.ultraPanel2.SuspendLayout
        Me.Panel1.SuspendLayout
        CType(Me.cmbStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFrmDisplayStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout
        CType(Me.cmbCaptionBtnApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout
        CType(Me.cmbCaptionAreaApp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        '
        'Form1_Fill_Panel
        '
        resources.ApplyResources(Me.Form1_Fill_Panel, "Form1_Fill_Panel")
        '
        'Form1_Fill_Panel.ClientArea
        '
        resources.ApplyResources(Me.Form1_Fill_Panel.ClientArea, "Form1_Fill_Panel.ClientArea")
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.ultraPanel2)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupBox2)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupBox1)
        Me.Form1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Form1_Fill_Panel.Name = "Form1_Fill_Panel"
        '
        'ultraPanel2
        '
        resources.ApplyResources(Me.ultraPanel2, "ultraPanel2")
        Appearance1.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(35, 0, 600, 0)
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraPanel2.Appearance = Appearance1
        '
        'ultraPanel2.ClientArea
        '
        resources.ApplyResources(Me.ultraPanel2.ClientArea, "ultraPanel2.ClientArea")
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraLabel9)
        Me.ultraPanel2.Name = "ultraPanel2"
        '
        'ultraLabel9
        '
        resources.ApplyResources(Me.ultraLabel9, "ultraLabel9")
        Appearance2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.ultraLabel9.Appearance = Appearance2
        Me.ultraLabel9.Name = "ultraLabel9"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.cmbStyle)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.cmbFrmDisplayStyle)
        Me.Panel1.Name = "Panel1"
        '
        'cmbStyle
        '
        resources.ApplyResources(Me.cmbStyle, "cmbStyle")
        Me.cmbStyle.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.[True]
        Me.cmbStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbStyle.Name = "cmbStyle"
        '
        'UltraLabel2
        '
        resources.ApplyResources(Me.UltraLabel2, "UltraLabel2")
        Me.UltraLabel2.Name = "UltraLabel2"
        '
        'UltraLabel1
        '
        resources.ApplyResources(Me.UltraLabel1, "UltraLabel1")
        Me.UltraLabel1.Name = "UltraLabel1"
        '
        'cmbFrmDisplayStyle
        '
        resources.ApplyResources(Me.cmbFrmDisplayStyle, "cmbFrmDisplayStyle")
        Me.cmbFrmDisplayStyle.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.[True]
        Me.cmbFrmDisplayStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbFrmDisplayStyle.Name = "cmbFrmDisplayStyle"
        '
        'UltraGroupBox2
        '
        resources.ApplyResources(Me.UltraGroupBox2, "UltraGroupBox2")
        Me.UltraGroupBox2.Controls.Add(Me.pgCaptionBtnApp)
        Me.UltraGroupBox2.Controls.Add(Me.lblBtnAppearanceDescription)
        Me.UltraGroupBox2.Controls.Add(Me.cmbCaptionBtnApp)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        '
        'pgCaptionBtnApp
        '
        resources.ApplyResources(Me.pgCaptionBtnApp, "pgCaptionBtnApp")
        Me.pgCaptionBtnApp.BackColor = System.Drawing.Color.White
        Me.pgCaptionBtnApp.HelpBackColor = System.Drawing.Color.White
        Me.pgCaptionBtnApp.Name = "pgCaptionBtnApp"
        '
        'lblBtnAppearanceDescription
        '
        resources.ApplyResources(Me.lblBtnAppearanceDescription, "lblBtnAppearanceDescription")
        Me.lblBtnAppearanceDescription.AllowDrop = true
        Me.lblBtnAppearanceDescription.Name = "lblBtnAppearanceDescription"
        '
        'cmbCaptionBtnApp
        '
        resources.ApplyResources(Me.cmbCaptionBtnApp, "cmbCaptionBtnApp")
        Me.cmbCaptionBtnApp.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.[True]
        Me.cmbCaptionBtnApp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbCaptionBtnApp.Name = "cmbCaptionBtnApp"
        '
        'UltraGroupBox1
        '
        resources.ApplyResources(Me.UltraGroupBox1, "UltraGroupBox1")
        Me.UltraGroupBox1.Controls.Add(Me.pgCaptionAreaApp)
        Me.UltraGroupBox1.Controls.Add(Me.lblCaptionAreaAppearance)
        Me.UltraGroupBox1.Controls.Add(Me.cmbCaptionAreaApp)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        '
        'pgCaptionAreaApp
        '
        resources.ApplyResources(Me.pgCaptionAreaApp, "pgCaptionAreaApp")
        Me.pgCaptionAreaApp.BackColor = System.Drawing.Color.White
        Me.pgCaptionAreaApp.CommandsBackColor = System.Drawing.Color.White
        Me.pgCaptionAreaApp.HelpBackColor = System.Drawing.Color.White
        Me.pgCaptionAreaApp.Name = "pgCaptionAreaApp"
        '
        'lblCaptionAreaAppearance
        '
        resources.ApplyResources(Me.lblCaptionAreaAppearance, "lblCaptionAreaAppearance")
        Me.lblCaptionAreaAppearance.Name = "lblCaptionAreaAppearance"
        '
        'cmbCaptionAreaApp
        '
        resources.ApplyResources(Me.cmbCaptionAreaApp, "cmbCaptionAreaApp")
        Me.cmbCaptionAreaApp.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmbCaptionAreaApp.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.[True]
        Me.cmbCaptionAreaApp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbCaptionAreaApp.Name = "cmbCaptionAreaApp"
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Form1_Fill_Panel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "Form1"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit
        Me.Form1_Fill_Panel.ClientArea.ResumeLayout(false)
        Me.Form1_Fill_Panel.ResumeLayout(false)
        Me.ultraPanel2.ClientArea.ResumeLayout(false)
        Me.ultraPanel2.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        CType(Me.cmbStyle, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbFrmDisplayStyle, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox2.ResumeLayout(false)
        Me.UltraGroupBox2.PerformLayout
        CType(Me.cmbCaptionBtnApp, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraGroupBox1.ResumeLayout(false)
        Me.UltraGroupBox1.PerformLayout
        CType(Me.cmbCaptionAreaApp, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents Form1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmbCaptionBtnApp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pgCaptionAreaApp As System.Windows.Forms.PropertyGrid
    Friend WithEvents lblCaptionAreaAppearance As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbCaptionAreaApp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbFrmDisplayStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pgCaptionBtnApp As System.Windows.Forms.PropertyGrid
    Friend WithEvents lblBtnAppearanceDescription As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraPanel2 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
