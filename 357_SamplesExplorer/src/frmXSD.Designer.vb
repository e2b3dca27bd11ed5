Namespace SamplesExplorer
Partial Class frmXSD
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents btnTitle As System.Windows.Forms.Button
	Friend WithEvents pnlButtons As System.Windows.Forms.Panel
	Friend WithEvents lblExplanation As System.Windows.Forms.Label
	Friend WithEvents btnClearXsd As Infragistics.Win.Misc.UltraButton
	Friend WithEvents btnEnforceXsd As Infragistics.Win.Misc.UltraButton

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmXSD))
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.btnTitle = New System.Windows.Forms.Button
		Me.pnlButtons = New System.Windows.Forms.Panel
		Me.btnClearXsd = New Infragistics.Win.Misc.UltraButton
		Me.btnEnforceXsd = New Infragistics.Win.Misc.UltraButton
		Me.lblExplanation = New System.Windows.Forms.Label
		CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlButtons.SuspendLayout()
		Me.SuspendLayout()
		'
		'ultraGrid1
		'
		resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
		Appearance1.BackColor = System.Drawing.SystemColors.Window
		Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
		resources.ApplyResources(Appearance1, "Appearance1")
		Me.ultraGrid1.DisplayLayout.Appearance = Appearance1
		Me.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance2.BorderColor = System.Drawing.SystemColors.Window
		resources.ApplyResources(Appearance2, "Appearance2")
		Me.ultraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance2
		Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
		resources.ApplyResources(Appearance3, "Appearance3")
		Me.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
		Me.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance4.BackColor2 = System.Drawing.SystemColors.Control
		Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
		resources.ApplyResources(Appearance4, "Appearance4")
		Me.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
		Me.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1
		Me.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1
		Appearance5.BackColor = System.Drawing.SystemColors.Window
		Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Appearance5, "Appearance5")
		Me.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance5
		Appearance6.BackColor = System.Drawing.SystemColors.Highlight
		Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
		resources.ApplyResources(Appearance6, "Appearance6")
		Me.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance6
		Me.ultraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
		Me.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance7.BackColor = System.Drawing.SystemColors.Window
		resources.ApplyResources(Appearance7, "Appearance7")
		Me.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance7
		Appearance8.BorderColor = System.Drawing.Color.Silver
		resources.ApplyResources(Appearance8, "Appearance8")
		Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.ultraGrid1.DisplayLayout.Override.CellAppearance = Appearance8
		Me.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.ultraGrid1.DisplayLayout.Override.CellPadding = 0
		Appearance9.BackColor = System.Drawing.SystemColors.Control
		Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance9.BorderColor = System.Drawing.SystemColors.Window
		resources.ApplyResources(Appearance9, "Appearance9")
		Me.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance9
		Me.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance10.BackColor = System.Drawing.SystemColors.Window
		Appearance10.BorderColor = System.Drawing.Color.Silver
		resources.ApplyResources(Appearance10, "Appearance10")
		Me.ultraGrid1.DisplayLayout.Override.RowAppearance = Appearance10
		Me.ultraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
		resources.ApplyResources(Appearance11, "Appearance11")
		Me.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
		Me.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.ultraGrid1.Name = "ultraGrid1"
		'
		'btnTitle
		'
		resources.ApplyResources(Me.btnTitle, "btnTitle")
		Me.btnTitle.Name = "btnTitle"
		'
		'pnlButtons
		'
		resources.ApplyResources(Me.pnlButtons, "pnlButtons")
		Me.pnlButtons.Controls.Add(Me.btnClearXsd)
		Me.pnlButtons.Controls.Add(Me.btnEnforceXsd)
		Me.pnlButtons.Controls.Add(Me.lblExplanation)
		Me.pnlButtons.Name = "pnlButtons"
		'
		'btnClearXsd
		'
		resources.ApplyResources(Me.btnClearXsd, "btnClearXsd")
		Me.btnClearXsd.Name = "btnClearXsd"
		'
		'btnEnforceXsd
		'
		resources.ApplyResources(Me.btnEnforceXsd, "btnEnforceXsd")
		Me.btnEnforceXsd.Name = "btnEnforceXsd"
		'
		'lblExplanation
		'
		resources.ApplyResources(Me.lblExplanation, "lblExplanation")
		Me.lblExplanation.Name = "lblExplanation"
		'
		'frmXSD
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.pnlButtons)
		Me.Controls.Add(Me.btnTitle)
		Me.Controls.Add(Me.ultraGrid1)
		Me.Name = "frmXSD"
		CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlButtons.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
End Namespace
