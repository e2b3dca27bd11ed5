<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridBagLayoutAnchorDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents button9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents button1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraGridBagLayoutManagerAnchor As Infragistics.Win.Misc.UltraGridBagLayoutManager
    Friend WithEvents lblDescription As Infragistics.Win.Misc.UltraLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(GridBagLayoutAnchorDialog))
		Dim gridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint5 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint6 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint7 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint8 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Dim gridBagConstraint9 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
		Me.panel1 = New System.Windows.Forms.Panel()
		Me.button9 = New Infragistics.Win.Misc.UltraButton()
		Me.button8 = New Infragistics.Win.Misc.UltraButton()
		Me.button7 = New Infragistics.Win.Misc.UltraButton()
		Me.button6 = New Infragistics.Win.Misc.UltraButton()
		Me.button5 = New Infragistics.Win.Misc.UltraButton()
		Me.button4 = New Infragistics.Win.Misc.UltraButton()
		Me.button3 = New Infragistics.Win.Misc.UltraButton()
		Me.button2 = New Infragistics.Win.Misc.UltraButton()
		Me.button1 = New Infragistics.Win.Misc.UltraButton()
		Me.ultraGridBagLayoutManagerAnchor = New Infragistics.Win.Misc.UltraGridBagLayoutManager(Me.components)
		Me.lblDescription = New Infragistics.Win.Misc.UltraLabel()
		Me.panel1.SuspendLayout()
		CType(Me.ultraGridBagLayoutManagerAnchor, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'panel1
		'
		Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.panel1.Controls.Add(Me.button9)
		Me.panel1.Controls.Add(Me.button8)
		Me.panel1.Controls.Add(Me.button7)
		Me.panel1.Controls.Add(Me.button6)
		Me.panel1.Controls.Add(Me.button5)
		Me.panel1.Controls.Add(Me.button4)
		Me.panel1.Controls.Add(Me.button3)
		Me.panel1.Controls.Add(Me.button2)
		Me.panel1.Controls.Add(Me.button1)
		resources.ApplyResources(Me.panel1, "panel1")
		Me.panel1.Name = "panel1"
		'
		'button9
		'
		resources.ApplyResources(Me.button9, "button9")
		gridBagConstraint1.OriginX = 0
		gridBagConstraint1.OriginY = 0
		Me.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(Me.button9, gridBagConstraint1)
		Me.button9.Name = "button9"
		'
		'button8
		'
		resources.ApplyResources(Me.button8, "button8")
		gridBagConstraint2.Anchor = Infragistics.Win.Layout.AnchorType.North
		gridBagConstraint2.OriginX = 0
		gridBagConstraint2.OriginY = 0
		Me.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(Me.button8, gridBagConstraint2)
		Me.button8.Name = "button8"
		'
		'button7
		'
		resources.ApplyResources(Me.button7, "button7")
		gridBagConstraint3.Anchor = Infragistics.Win.Layout.AnchorType.NorthEast
		gridBagConstraint3.OriginX = 0
		gridBagConstraint3.OriginY = 0
		Me.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(Me.button7, gridBagConstraint3)
		Me.button7.Name = "button7"
		'
		'button6
		'
		resources.ApplyResources(Me.button6, "button6")
		gridBagConstraint4.Anchor = Infragistics.Win.Layout.AnchorType.East
		gridBagConstraint4.OriginX = 0
		gridBagConstraint4.OriginY = 0
		Me.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(Me.button6, gridBagConstraint4)
		Me.button6.Name = "button6"
		'
		'button5
		'
		resources.ApplyResources(Me.button5, "button5")
		gridBagConstraint5.Anchor = Infragistics.Win.Layout.AnchorType.SouthEast
		gridBagConstraint5.OriginX = 0
		gridBagConstraint5.OriginY = 0
		Me.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(Me.button5, gridBagConstraint5)
		Me.button5.Name = "button5"
		'
		'button4
		'
		resources.ApplyResources(Me.button4, "button4")
		gridBagConstraint6.Anchor = Infragistics.Win.Layout.AnchorType.South
		gridBagConstraint6.OriginX = 0
		gridBagConstraint6.OriginY = 0
		Me.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(Me.button4, gridBagConstraint6)
		Me.button4.Name = "button4"
		'
		'button3
		'
		resources.ApplyResources(Me.button3, "button3")
		gridBagConstraint7.Anchor = Infragistics.Win.Layout.AnchorType.SouthWest
		gridBagConstraint7.OriginX = 0
		gridBagConstraint7.OriginY = 0
		Me.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(Me.button3, gridBagConstraint7)
		Me.button3.Name = "button3"
		'
		'button2
		'
		resources.ApplyResources(Me.button2, "button2")
		gridBagConstraint8.Anchor = Infragistics.Win.Layout.AnchorType.West
		gridBagConstraint8.OriginX = 0
		gridBagConstraint8.OriginY = 0
		Me.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(Me.button2, gridBagConstraint8)
		Me.button2.Name = "button2"
		'
		'button1
		'
		resources.ApplyResources(Me.button1, "button1")
		gridBagConstraint9.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
		gridBagConstraint9.OriginX = 0
		gridBagConstraint9.OriginY = 0
		Me.ultraGridBagLayoutManagerAnchor.SetGridBagConstraint(Me.button1, gridBagConstraint9)
		Me.button1.Name = "button1"
		'
		'ultraGridBagLayoutManagerAnchor
		'
		Me.ultraGridBagLayoutManagerAnchor.ContainerControl = Me.panel1
		Me.ultraGridBagLayoutManagerAnchor.ExpandToFitHeight = True
		Me.ultraGridBagLayoutManagerAnchor.ExpandToFitWidth = True
		Me.ultraGridBagLayoutManagerAnchor.Margins.Bottom = 5
		Me.ultraGridBagLayoutManagerAnchor.Margins.Left = 5
		Me.ultraGridBagLayoutManagerAnchor.Margins.Right = 5
		Me.ultraGridBagLayoutManagerAnchor.Margins.Top = 5
		'
		'lblDescription
		'
		resources.ApplyResources(Me.lblDescription, "lblDescription")
		Me.lblDescription.Name = "lblDescription"
		'
		'GridBagLayoutAnchorDialog
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.panel1)
		Me.Controls.Add(Me.lblDescription)
		Me.Name = "GridBagLayoutAnchorDialog"
		Me.panel1.ResumeLayout(False)
		Me.panel1.PerformLayout()
		CType(Me.ultraGridBagLayoutManagerAnchor, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
