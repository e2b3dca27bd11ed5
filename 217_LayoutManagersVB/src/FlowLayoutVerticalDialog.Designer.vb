Partial Class FlowLayoutVerticalDialog
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer = Nothing

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso (Not components Is Nothing) Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	#Region "Component Designer generated code"

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FlowLayoutVerticalDialog))
    Me.ultraFlowLayoutManagerVertical = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
    Me.panel1 = New System.Windows.Forms.Panel()
    Me.ultraButton1 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton2 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton3 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton4 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton5 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton6 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton7 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton8 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton9 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton10 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton11 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton12 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton13 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton14 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton15 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton16 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton17 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton18 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton19 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton20 = New Infragistics.Win.Misc.UltraButton()
    Me.ultraButton21 = New Infragistics.Win.Misc.UltraButton()
    Me.pnlBottom = New System.Windows.Forms.Panel()
    Me.lblAlignment = New Infragistics.Win.Misc.UltraLabel()
    Me.cboAlignment = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.chkWrapItems = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
    Me.lblDescription = New Infragistics.Win.Misc.UltraLabel()
    CType(Me.ultraFlowLayoutManagerVertical, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.panel1.SuspendLayout()
    Me.pnlBottom.SuspendLayout()
    CType(Me.cboAlignment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.chkWrapItems, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'ultraFlowLayoutManagerVertical
    '
    Me.ultraFlowLayoutManagerVertical.ContainerControl = Me.panel1
    Me.ultraFlowLayoutManagerVertical.Orientation = System.Windows.Forms.Orientation.Vertical
    '
    'panel1
    '
    Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.panel1.Controls.Add(Me.ultraButton1)
    Me.panel1.Controls.Add(Me.ultraButton2)
    Me.panel1.Controls.Add(Me.ultraButton3)
    Me.panel1.Controls.Add(Me.ultraButton4)
    Me.panel1.Controls.Add(Me.ultraButton5)
    Me.panel1.Controls.Add(Me.ultraButton6)
    Me.panel1.Controls.Add(Me.ultraButton7)
    Me.panel1.Controls.Add(Me.ultraButton8)
    Me.panel1.Controls.Add(Me.ultraButton9)
    Me.panel1.Controls.Add(Me.ultraButton10)
    Me.panel1.Controls.Add(Me.ultraButton11)
    Me.panel1.Controls.Add(Me.ultraButton12)
    Me.panel1.Controls.Add(Me.ultraButton13)
    Me.panel1.Controls.Add(Me.ultraButton14)
    Me.panel1.Controls.Add(Me.ultraButton15)
    Me.panel1.Controls.Add(Me.ultraButton16)
    Me.panel1.Controls.Add(Me.ultraButton17)
    Me.panel1.Controls.Add(Me.ultraButton18)
    Me.panel1.Controls.Add(Me.ultraButton19)
    Me.panel1.Controls.Add(Me.ultraButton20)
    Me.panel1.Controls.Add(Me.ultraButton21)
    resources.ApplyResources(Me.panel1, "panel1")
    Me.panel1.Name = "panel1"
    '
    'ultraButton1
    '
    resources.ApplyResources(Me.ultraButton1, "ultraButton1")
    Me.ultraButton1.Name = "ultraButton1"
    '
    'ultraButton2
    '
    resources.ApplyResources(Me.ultraButton2, "ultraButton2")
    Me.ultraButton2.Name = "ultraButton2"
    '
    'ultraButton3
    '
    resources.ApplyResources(Me.ultraButton3, "ultraButton3")
    Me.ultraButton3.Name = "ultraButton3"
    '
    'ultraButton4
    '
    resources.ApplyResources(Me.ultraButton4, "ultraButton4")
    Me.ultraButton4.Name = "ultraButton4"
    '
    'ultraButton5
    '
    resources.ApplyResources(Me.ultraButton5, "ultraButton5")
    Me.ultraButton5.Name = "ultraButton5"
    '
    'ultraButton6
    '
    resources.ApplyResources(Me.ultraButton6, "ultraButton6")
    Me.ultraButton6.Name = "ultraButton6"
    '
    'ultraButton7
    '
    resources.ApplyResources(Me.ultraButton7, "ultraButton7")
    Me.ultraButton7.Name = "ultraButton7"
    '
    'ultraButton8
    '
    resources.ApplyResources(Me.ultraButton8, "ultraButton8")
    Me.ultraButton8.Name = "ultraButton8"
    '
    'ultraButton9
    '
    resources.ApplyResources(Me.ultraButton9, "ultraButton9")
    Me.ultraButton9.Name = "ultraButton9"
    '
    'ultraButton10
    '
    resources.ApplyResources(Me.ultraButton10, "ultraButton10")
    Me.ultraButton10.Name = "ultraButton10"
    '
    'ultraButton11
    '
    resources.ApplyResources(Me.ultraButton11, "ultraButton11")
    Me.ultraButton11.Name = "ultraButton11"
    '
    'ultraButton12
    '
    resources.ApplyResources(Me.ultraButton12, "ultraButton12")
    Me.ultraButton12.Name = "ultraButton12"
    '
    'ultraButton13
    '
    resources.ApplyResources(Me.ultraButton13, "ultraButton13")
    Me.ultraButton13.Name = "ultraButton13"
    '
    'ultraButton14
    '
    resources.ApplyResources(Me.ultraButton14, "ultraButton14")
    Me.ultraButton14.Name = "ultraButton14"
    '
    'ultraButton15
    '
    resources.ApplyResources(Me.ultraButton15, "ultraButton15")
    Me.ultraButton15.Name = "ultraButton15"
    '
    'ultraButton16
    '
    resources.ApplyResources(Me.ultraButton16, "ultraButton16")
    Me.ultraButton16.Name = "ultraButton16"
    '
    'ultraButton17
    '
    resources.ApplyResources(Me.ultraButton17, "ultraButton17")
    Me.ultraButton17.Name = "ultraButton17"
    '
    'ultraButton18
    '
    resources.ApplyResources(Me.ultraButton18, "ultraButton18")
    Me.ultraButton18.Name = "ultraButton18"
    '
    'ultraButton19
    '
    resources.ApplyResources(Me.ultraButton19, "ultraButton19")
    Me.ultraButton19.Name = "ultraButton19"
    '
    'ultraButton20
    '
    resources.ApplyResources(Me.ultraButton20, "ultraButton20")
    Me.ultraButton20.Name = "ultraButton20"
    '
    'ultraButton21
    '
    resources.ApplyResources(Me.ultraButton21, "ultraButton21")
    Me.ultraButton21.Name = "ultraButton21"
    '
    'pnlBottom
    '
    Me.pnlBottom.Controls.Add(Me.lblAlignment)
    Me.pnlBottom.Controls.Add(Me.cboAlignment)
    Me.pnlBottom.Controls.Add(Me.chkWrapItems)
    resources.ApplyResources(Me.pnlBottom, "pnlBottom")
    Me.pnlBottom.Name = "pnlBottom"
    '
    'lblAlignment
    '
    resources.ApplyResources(Me.lblAlignment, "lblAlignment")
    Me.lblAlignment.Name = "lblAlignment"
    '
    'cboAlignment
    '
    Me.cboAlignment.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
    resources.ApplyResources(Me.cboAlignment, "cboAlignment")
    Me.cboAlignment.Name = "cboAlignment"
    '
    'chkWrapItems
    '
    Me.chkWrapItems.BackColor = System.Drawing.Color.Transparent
    Me.chkWrapItems.BackColorInternal = System.Drawing.Color.Transparent
    resources.ApplyResources(Me.chkWrapItems, "chkWrapItems")
    Me.chkWrapItems.Name = "chkWrapItems"
    Me.chkWrapItems.UseMnemonics = True
    '
    'lblDescription
    '
    resources.ApplyResources(Me.lblDescription, "lblDescription")
    Me.lblDescription.Name = "lblDescription"
    '
    'FlowLayoutVerticalDialog
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.panel1)
    Me.Controls.Add(Me.pnlBottom)
    Me.Controls.Add(Me.lblDescription)
    Me.Name = "FlowLayoutVerticalDialog"
    CType(Me.ultraFlowLayoutManagerVertical, System.ComponentModel.ISupportInitialize).EndInit()
    Me.panel1.ResumeLayout(False)
    Me.panel1.PerformLayout()
    Me.pnlBottom.ResumeLayout(False)
    Me.pnlBottom.PerformLayout()
    CType(Me.cboAlignment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkWrapItems, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub

	#End Region

	Friend WithEvents ultraFlowLayoutManagerVertical As Infragistics.Win.Misc.UltraFlowLayoutManager
	Friend WithEvents panel1 As System.Windows.Forms.Panel
	Friend WithEvents ultraButton1 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton2 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton3 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton4 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton5 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton6 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton7 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton8 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton9 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton10 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton11 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton12 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton13 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton14 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton15 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton16 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton17 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton18 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton19 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton20 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ultraButton21 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents pnlBottom As System.Windows.Forms.Panel
	Friend WithEvents lblAlignment As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents cboAlignment As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Friend WithEvents chkWrapItems As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Friend WithEvents lblDescription As Infragistics.Win.Misc.UltraLabel
End Class
