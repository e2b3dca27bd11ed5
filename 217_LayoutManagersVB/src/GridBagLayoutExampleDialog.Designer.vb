Partial Class GridBagLayoutExampleDialog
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBagLayoutExampleDialog))
        Dim GridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim GridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim GridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim GridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim GridBagConstraint5 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim GridBagConstraint6 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim GridBagConstraint7 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnOk = New Infragistics.Win.Misc.UltraButton()
        Me.lblDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGridBagLayoutManager1 = New Infragistics.Win.Misc.UltraGridBagLayoutManager(Me.components)
        Me.panel1.SuspendLayout()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGridBagLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.ultraLabel1)
        Me.panel1.Controls.Add(Me.ultraTextEditor1)
        Me.panel1.Controls.Add(Me.ultraLabel2)
        Me.panel1.Controls.Add(Me.ultraTextEditor2)
        Me.panel1.Controls.Add(Me.ultraTextEditor3)
        Me.panel1.Controls.Add(Me.btnCancel)
        Me.panel1.Controls.Add(Me.btnOk)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraLabel1
        '
        Appearance1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance1.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraLabel1.Appearance = Appearance1
        GridBagConstraint1.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        GridBagConstraint1.Fill = CType(1, Infragistics.Win.Layout.FillType)
        GridBagConstraint1.Insets.Right = 2
        GridBagConstraint1.OriginX = 0
        GridBagConstraint1.WeightX = 1.0!
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraLabel1, GridBagConstraint1)
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraGridBagLayoutManager1.SetMinimumSize(Me.ultraLabel1, New System.Drawing.Size(66, 23))
        Me.ultraLabel1.Name = "ultraLabel1"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraLabel1, New System.Drawing.Size(70, 21))
        '
        'ultraTextEditor1
        '
        GridBagConstraint2.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        GridBagConstraint2.Fill = CType(1, Infragistics.Win.Layout.FillType)
        GridBagConstraint2.Insets.Left = 3
        GridBagConstraint2.OriginX = 1
        GridBagConstraint2.SpanX = 4
        GridBagConstraint2.WeightX = 10.0!
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraTextEditor1, GridBagConstraint2)
        resources.ApplyResources(Me.ultraTextEditor1, "ultraTextEditor1")
        Me.ultraTextEditor1.Name = "ultraTextEditor1"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraTextEditor1, New System.Drawing.Size(100, 21))
        '
        'ultraLabel2
        '
        Appearance2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance2.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.ultraLabel2.Appearance = Appearance2
        GridBagConstraint3.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        GridBagConstraint3.Fill = CType(1, Infragistics.Win.Layout.FillType)
        GridBagConstraint3.Insets.Right = 2
        GridBagConstraint3.Insets.Top = 2
        GridBagConstraint3.OriginX = 0
        GridBagConstraint3.WeightX = 1.0!
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraLabel2, GridBagConstraint3)
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraGridBagLayoutManager1.SetMinimumSize(Me.ultraLabel2, New System.Drawing.Size(66, 23))
        Me.ultraLabel2.Name = "ultraLabel2"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraLabel2, New System.Drawing.Size(83, 21))
        '
        'ultraTextEditor2
        '
        GridBagConstraint4.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        GridBagConstraint4.Fill = CType(1, Infragistics.Win.Layout.FillType)
        GridBagConstraint4.Insets.Left = 3
        GridBagConstraint4.Insets.Top = 2
        GridBagConstraint4.OriginX = 1
        GridBagConstraint4.SpanX = 4
        GridBagConstraint4.WeightX = 10.0!
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraTextEditor2, GridBagConstraint4)
        resources.ApplyResources(Me.ultraTextEditor2, "ultraTextEditor2")
        Me.ultraTextEditor2.Name = "ultraTextEditor2"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraTextEditor2, New System.Drawing.Size(100, 21))
        '
        'ultraTextEditor3
        '
        resources.ApplyResources(Me.ultraTextEditor3, "ultraTextEditor3")
        GridBagConstraint5.Anchor = CType(4, Infragistics.Win.Layout.AnchorType)
        GridBagConstraint5.Fill = CType(3, Infragistics.Win.Layout.FillType)
        GridBagConstraint5.Insets.Bottom = 5
        GridBagConstraint5.Insets.Top = 5
        GridBagConstraint5.OriginX = 0
        GridBagConstraint5.OriginY = 2
        GridBagConstraint5.SpanX = 5
        GridBagConstraint5.SpanY = 2
        GridBagConstraint5.WeightX = 20.0!
        GridBagConstraint5.WeightY = 40.0!
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraTextEditor3, GridBagConstraint5)
        Me.ultraGridBagLayoutManager1.SetMinimumSize(Me.ultraTextEditor3, New System.Drawing.Size(21, 21))
        Me.ultraTextEditor3.Name = "ultraTextEditor3"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraTextEditor3, New System.Drawing.Size(376, 21))
        '
        'btnCancel
        '
        GridBagConstraint6.Anchor = CType(3, Infragistics.Win.Layout.AnchorType)
        GridBagConstraint6.Fill = CType(2, Infragistics.Win.Layout.FillType)
        GridBagConstraint6.OriginX = 4
        GridBagConstraint6.OriginY = 6
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.btnCancel, GridBagConstraint6)
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.ultraGridBagLayoutManager1.SetMinimumSize(Me.btnCancel, New System.Drawing.Size(5, 5))
        Me.btnCancel.Name = "btnCancel"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.btnCancel, New System.Drawing.Size(72, 25))
        '
        'btnOk
        '
        GridBagConstraint7.Anchor = CType(3, Infragistics.Win.Layout.AnchorType)
        GridBagConstraint7.Fill = CType(2, Infragistics.Win.Layout.FillType)
        GridBagConstraint7.OriginX = 3
        GridBagConstraint7.OriginY = 6
        GridBagConstraint7.WeightX = 1.0!
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.btnOk, GridBagConstraint7)
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.ultraGridBagLayoutManager1.SetMinimumSize(Me.btnOk, New System.Drawing.Size(5, 5))
        Me.btnOk.Name = "btnOk"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.btnOk, New System.Drawing.Size(72, 25))
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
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
        'GridBagLayoutExampleDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.lblDescription)
        Me.Name = "GridBagLayoutExampleDialog"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        CType(Me.ultraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGridBagLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTextEditor2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ultraTextEditor3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGridBagLayoutManager1 As Infragistics.Win.Misc.UltraGridBagLayoutManager
End Class
