Partial Class GridBagLayoutInsetsDialog
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBagLayoutInsetsDialog))
        Dim GridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim GridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim GridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.ultraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButton3 = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGridBagLayoutManager1 = New Infragistics.Win.Misc.UltraGridBagLayoutManager(Me.components)
        Me.lblDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.panel1.SuspendLayout()
        CType(Me.ultraGridBagLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.ultraButton1)
        Me.panel1.Controls.Add(Me.ultraButton2)
        Me.panel1.Controls.Add(Me.ultraButton3)
        Me.panel1.Controls.Add(Me.ultraButton4)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraButton1
        '
        GridBagConstraint1.Fill = CType(3, Infragistics.Win.Layout.FillType)
        GridBagConstraint1.Insets.Right = 10
        GridBagConstraint1.OriginX = 0
        GridBagConstraint1.OriginY = 0
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton1, GridBagConstraint1)
        resources.ApplyResources(Me.ultraButton1, "ultraButton1")
        Me.ultraButton1.Name = "ultraButton1"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton1, New System.Drawing.Size(100, 100))
        '
        'ultraButton2
        '
        GridBagConstraint2.Fill = CType(3, Infragistics.Win.Layout.FillType)
        GridBagConstraint2.OriginX = 1
        GridBagConstraint2.OriginY = 0
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton2, GridBagConstraint2)
        resources.ApplyResources(Me.ultraButton2, "ultraButton2")
        Me.ultraButton2.Name = "ultraButton2"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton2, New System.Drawing.Size(100, 100))
        '
        'ultraButton3
        '
        GridBagConstraint3.Fill = CType(3, Infragistics.Win.Layout.FillType)
        GridBagConstraint3.Insets.Left = 10
        GridBagConstraint3.Insets.Top = 15
        GridBagConstraint3.OriginX = 0
        GridBagConstraint3.OriginY = 1
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton3, GridBagConstraint3)
        resources.ApplyResources(Me.ultraButton3, "ultraButton3")
        Me.ultraButton3.Name = "ultraButton3"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton3, New System.Drawing.Size(100, 100))
        '
        'ultraButton4
        '
        GridBagConstraint4.Fill = CType(3, Infragistics.Win.Layout.FillType)
        GridBagConstraint4.OriginX = 1
        GridBagConstraint4.OriginY = 1
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton4, GridBagConstraint4)
        resources.ApplyResources(Me.ultraButton4, "ultraButton4")
        Me.ultraButton4.Name = "ultraButton4"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton4, New System.Drawing.Size(100, 100))
        '
        'ultraGridBagLayoutManager1
        '
        Me.ultraGridBagLayoutManager1.ContainerControl = Me.panel1
        Me.ultraGridBagLayoutManager1.ExpandToFitHeight = True
        Me.ultraGridBagLayoutManager1.ExpandToFitWidth = True
        Me.ultraGridBagLayoutManager1.Margins.Bottom = 5
        Me.ultraGridBagLayoutManager1.Margins.Left = 5
        Me.ultraGridBagLayoutManager1.Margins.Right = 5
        Me.ultraGridBagLayoutManager1.Margins.Top = 5
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'GridBagLayoutInsetsDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.lblDescription)
        Me.Name = "GridBagLayoutInsetsDialog"
        Me.panel1.ResumeLayout(False)
        CType(Me.ultraGridBagLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraGridBagLayoutManager1 As Infragistics.Win.Misc.UltraGridBagLayoutManager
    Friend WithEvents lblDescription As Infragistics.Win.Misc.UltraLabel
End Class
