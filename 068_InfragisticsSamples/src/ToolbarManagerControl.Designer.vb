<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolbarManagerControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolbarManagerControl_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ToolbarManagerControl_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolbarManagerControl_Fill_Panel
        '
        Me.ToolbarManagerControl_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToolbarManagerControl_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolbarManagerControl_Fill_Panel.Location = New System.Drawing.Point(0, 56)
        Me.ToolbarManagerControl_Fill_Panel.Margin = New System.Windows.Forms.Padding(4)
        Me.ToolbarManagerControl_Fill_Panel.Name = "ToolbarManagerControl_Fill_Panel"
        Me.ToolbarManagerControl_Fill_Panel.Size = New System.Drawing.Size(1000, 569)
        Me.ToolbarManagerControl_Fill_Panel.TabIndex = 0
        '
        '_ToolbarManagerControl_Toolbars_Dock_Area_Left
        '
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 56)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left.Margin = New System.Windows.Forms.Padding(4)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left.Name = "_ToolbarManagerControl_Toolbars_Dock_Area_Left"
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 569)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_ToolbarManagerControl_Toolbars_Dock_Area_Right
        '
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1000, 56)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right.Margin = New System.Windows.Forms.Padding(4)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right.Name = "_ToolbarManagerControl_Toolbars_Dock_Area_Right"
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 569)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ToolbarManagerControl_Toolbars_Dock_Area_Top
        '
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top.Margin = New System.Windows.Forms.Padding(4)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top.Name = "_ToolbarManagerControl_Toolbars_Dock_Area_Top"
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1000, 56)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ToolbarManagerControl_Toolbars_Dock_Area_Bottom
        '
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 625)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom.Margin = New System.Windows.Forms.Padding(4)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom.Name = "_ToolbarManagerControl_Toolbars_Dock_Area_Bottom"
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1000, 0)
        Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ToolbarManagerControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.ToolbarManagerControl_Fill_Panel)
        Me.Controls.Add(Me._ToolbarManagerControl_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ToolbarManagerControl_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ToolbarManagerControl_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ToolbarManagerControl_Toolbars_Dock_Area_Top)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ToolbarManagerControl"
        Me.Size = New System.Drawing.Size(1000, 625)
        Me.ToolbarManagerControl_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents ToolbarManagerControl_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _ToolbarManagerControl_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ToolbarManagerControl_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ToolbarManagerControl_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ToolbarManagerControl_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
