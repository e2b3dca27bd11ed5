Namespace SamplesExplorer
Partial Class frmRepetitivePaste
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

	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRepetitivePaste))
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Me.lblImportantNote = New Infragistics.Win.Misc.UltraLabel
		Me.gridData = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.panelHeader = New Infragistics.Win.Misc.UltraPanel
		Me.btnTitle = New System.Windows.Forms.Button
		Me.groupInformation = New Infragistics.Win.Misc.UltraGroupBox
		DirectCast(Me.gridData, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panelHeader.ClientArea.SuspendLayout()
		Me.panelHeader.SuspendLayout()
		DirectCast(Me.groupInformation, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.groupInformation.SuspendLayout()
		Me.SuspendLayout()
		'
		'lblImportantNote
		'
		resources.ApplyResources(Me.lblImportantNote, "lblImportantNote")
		Me.lblImportantNote.Name = "lblImportantNote"
		Me.lblImportantNote.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
		'
		'gridData
		'
		Appearance1.BackColor = System.Drawing.SystemColors.Window
		Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.gridData.DisplayLayout.Appearance = Appearance1
		Me.gridData.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.gridData.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance2.BorderColor = System.Drawing.SystemColors.Window
		Me.gridData.DisplayLayout.GroupByBox.Appearance = Appearance2
		Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
		Me.gridData.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
		Me.gridData.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance4.BackColor2 = System.Drawing.SystemColors.Control
		Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
		Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
		Me.gridData.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
		Me.gridData.DisplayLayout.MaxColScrollRegions = 1
		Me.gridData.DisplayLayout.MaxRowScrollRegions = 1
		Appearance5.BackColor = System.Drawing.SystemColors.Window
		Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.gridData.DisplayLayout.Override.ActiveCellAppearance = Appearance5
		Me.gridData.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.gridData.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance6.BorderColor = System.Drawing.Color.Silver
		Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.gridData.DisplayLayout.Override.CellAppearance = Appearance6
		Me.gridData.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.gridData.DisplayLayout.Override.CellPadding = 0
		resources.ApplyResources(Appearance7, "Appearance7")
		Me.gridData.DisplayLayout.Override.HeaderAppearance = Appearance7
		Me.gridData.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.gridData.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance8.BackColor = System.Drawing.SystemColors.Window
		Appearance8.BorderColor = System.Drawing.Color.Silver
		Me.gridData.DisplayLayout.Override.RowAppearance = Appearance8
		Me.gridData.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Me.gridData.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.gridData.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		resources.ApplyResources(Me.gridData, "gridData")
		Me.gridData.Name = "gridData"
		'
		'panelHeader
		'
		Me.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
		'
		'panelHeader.ClientArea
		'
		Me.panelHeader.ClientArea.Controls.Add(Me.btnTitle)
		resources.ApplyResources(Me.panelHeader, "panelHeader")
		Me.panelHeader.Name = "panelHeader"
		'
		'btnTitle
		'
		resources.ApplyResources(Me.btnTitle, "btnTitle")
		Me.btnTitle.Name = "btnTitle"
		Me.btnTitle.UseVisualStyleBackColor = True
		'
		'groupInformation
		'
		Me.groupInformation.Controls.Add(Me.lblImportantNote)
		resources.ApplyResources(Me.groupInformation, "groupInformation")
		Me.groupInformation.Name = "groupInformation"
		'
		'frmRepetitivePaste
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.gridData)
		Me.Controls.Add(Me.panelHeader)
		Me.Controls.Add(Me.groupInformation)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.Name = "frmRepetitivePaste"
		DirectCast(Me.gridData, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panelHeader.ClientArea.ResumeLayout(False)
		Me.panelHeader.ResumeLayout(False)
		DirectCast(Me.groupInformation, System.ComponentModel.ISupportInitialize).EndInit()
		Me.groupInformation.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Private WithEvents gridData As Infragistics.Win.UltraWinGrid.UltraGrid
    Private lblImportantNote As Infragistics.Win.Misc.UltraLabel
    Private panelHeader As Infragistics.Win.Misc.UltraPanel
    Private groupInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnTitle As System.Windows.Forms.Button
End Class
End Namespace
