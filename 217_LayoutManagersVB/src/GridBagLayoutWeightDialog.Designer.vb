Partial Class GridBagLayoutWeightDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraButton6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraGridBagLayoutManager1 As Infragistics.Win.Misc.UltraGridBagLayoutManager
    Friend WithEvents lblDescription As Infragistics.Win.Misc.UltraLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraGridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBagLayoutWeightDialog))
        Dim UltraGridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim UltraGridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim UltraGridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim UltraGridBagConstraint5 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim UltraGridBagConstraint6 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Me.panel1 = New System.Windows.Forms.Panel
        Me.ultraButton6 = New Infragistics.Win.Misc.UltraButton
        Me.ultraButton5 = New Infragistics.Win.Misc.UltraButton
        Me.ultraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.ultraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.ultraButton3 = New Infragistics.Win.Misc.UltraButton
        Me.ultraButton4 = New Infragistics.Win.Misc.UltraButton
        Me.ultraGridBagLayoutManager1 = New Infragistics.Win.Misc.UltraGridBagLayoutManager(Me.components)
        Me.lblDescription = New Infragistics.Win.Misc.UltraLabel
        Me.panel1.SuspendLayout()
        CType(Me.ultraGridBagLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.ultraButton6)
        Me.panel1.Controls.Add(Me.ultraButton5)
        Me.panel1.Controls.Add(Me.ultraButton1)
        Me.panel1.Controls.Add(Me.ultraButton2)
        Me.panel1.Controls.Add(Me.ultraButton3)
        Me.panel1.Controls.Add(Me.ultraButton4)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraButton6
        '
        UltraGridBagConstraint1.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint1.OriginX = 2
        UltraGridBagConstraint1.OriginY = 1
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton6, UltraGridBagConstraint1)
        resources.ApplyResources(Me.ultraButton6, "ultraButton6")
        Me.ultraButton6.Name = "ultraButton6"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton6, New System.Drawing.Size(50, 50))
        '
        'ultraButton5
        '
        UltraGridBagConstraint2.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint2.OriginX = 2
        UltraGridBagConstraint2.OriginY = 0
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton5, UltraGridBagConstraint2)
        resources.ApplyResources(Me.ultraButton5, "ultraButton5")
        Me.ultraButton5.Name = "ultraButton5"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton5, New System.Drawing.Size(50, 50))
        '
        'ultraButton1
        '
        UltraGridBagConstraint3.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint3.OriginX = 0
        UltraGridBagConstraint3.OriginY = 0
        UltraGridBagConstraint3.WeightX = 20.0!
        UltraGridBagConstraint3.WeightY = 10.0!
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton1, UltraGridBagConstraint3)
        resources.ApplyResources(Me.ultraButton1, "ultraButton1")
        Me.ultraButton1.Name = "ultraButton1"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton1, New System.Drawing.Size(50, 50))
        '
        'ultraButton2
        '
        UltraGridBagConstraint4.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint4.OriginX = 1
        UltraGridBagConstraint4.OriginY = 0
        UltraGridBagConstraint4.WeightX = 10.0!
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton2, UltraGridBagConstraint4)
        resources.ApplyResources(Me.ultraButton2, "ultraButton2")
        Me.ultraButton2.Name = "ultraButton2"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton2, New System.Drawing.Size(50, 50))
        '
        'ultraButton3
        '
        UltraGridBagConstraint5.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint5.OriginX = 0
        UltraGridBagConstraint5.OriginY = 1
        UltraGridBagConstraint5.WeightY = 20.0!
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton3, UltraGridBagConstraint5)
        resources.ApplyResources(Me.ultraButton3, "ultraButton3")
        Me.ultraButton3.Name = "ultraButton3"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton3, New System.Drawing.Size(50, 50))
        '
        'ultraButton4
        '
        UltraGridBagConstraint6.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint6.OriginX = 1
        UltraGridBagConstraint6.OriginY = 1
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton4, UltraGridBagConstraint6)
        resources.ApplyResources(Me.ultraButton4, "ultraButton4")
        Me.ultraButton4.Name = "ultraButton4"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton4, New System.Drawing.Size(50, 50))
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
        'GridBagLayoutWeightDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.lblDescription)
        Me.Name = "GridBagLayoutWeightDialog"
        Me.panel1.ResumeLayout(False)
        CType(Me.ultraGridBagLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
