Partial Class GridBagLayoutOriginSpanDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ultraGridBagLayoutManager1 As Infragistics.Win.Misc.UltraGridBagLayoutManager
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButton4 As Infragistics.Win.Misc.UltraButton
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBagLayoutOriginSpanDialog))
        Dim UltraGridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim UltraGridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim UltraGridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Me.ultraGridBagLayoutManager1 = New Infragistics.Win.Misc.UltraGridBagLayoutManager(Me.components)
        Me.panel1 = New System.Windows.Forms.Panel
        Me.ultraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.ultraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.ultraButton3 = New Infragistics.Win.Misc.UltraButton
        Me.ultraButton4 = New Infragistics.Win.Misc.UltraButton
        Me.lblDescription = New Infragistics.Win.Misc.UltraLabel
        CType(Me.ultraGridBagLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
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
        UltraGridBagConstraint1.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint1.OriginX = 0
        UltraGridBagConstraint1.OriginY = 0
        UltraGridBagConstraint1.SpanX = 2
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton1, UltraGridBagConstraint1)
        resources.ApplyResources(Me.ultraButton1, "ultraButton1")
        Me.ultraButton1.Name = "ultraButton1"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton1, New System.Drawing.Size(50, 50))
        '
        'ultraButton2
        '
        UltraGridBagConstraint2.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint2.OriginX = 0
        UltraGridBagConstraint2.OriginY = 1
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton2, UltraGridBagConstraint2)
        resources.ApplyResources(Me.ultraButton2, "ultraButton2")
        Me.ultraButton2.Name = "ultraButton2"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton2, New System.Drawing.Size(50, 50))
        '
        'ultraButton3
        '
        UltraGridBagConstraint3.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint3.OriginX = 1
        UltraGridBagConstraint3.OriginY = 1
        UltraGridBagConstraint3.SpanY = 2
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton3, UltraGridBagConstraint3)
        resources.ApplyResources(Me.ultraButton3, "ultraButton3")
        Me.ultraButton3.Name = "ultraButton3"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton3, New System.Drawing.Size(50, 50))
        '
        'ultraButton4
        '
        UltraGridBagConstraint4.Fill = Infragistics.Win.Layout.FillType.Both
        UltraGridBagConstraint4.OriginX = 0
        UltraGridBagConstraint4.OriginY = 2
        Me.ultraGridBagLayoutManager1.SetGridBagConstraint(Me.ultraButton4, UltraGridBagConstraint4)
        resources.ApplyResources(Me.ultraButton4, "ultraButton4")
        Me.ultraButton4.Name = "ultraButton4"
        Me.ultraGridBagLayoutManager1.SetPreferredSize(Me.ultraButton4, New System.Drawing.Size(50, 50))
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'GridBagLayoutOriginSpanDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.lblDescription)
        Me.Name = "GridBagLayoutOriginSpanDialog"
        CType(Me.ultraGridBagLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
