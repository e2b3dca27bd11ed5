Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccessView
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
	Friend WithEvents gridAccessViewOuter As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents gridAccessViewInner As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents btnTitle As System.Windows.Forms.Button
	Friend WithEvents lblDescription As System.Windows.Forms.Label
	Friend WithEvents chkAddNewBoxes As System.Windows.Forms.CheckBox
	Friend WithEvents chkEnableAlphaBlending As System.Windows.Forms.CheckBox

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAccessView))
		Me.gridAccessViewOuter = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.gridAccessViewInner = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.chkAddNewBoxes = New System.Windows.Forms.CheckBox
		Me.chkEnableAlphaBlending = New System.Windows.Forms.CheckBox
		Me.lblDescription = New System.Windows.Forms.Label
		Me.btnTitle = New System.Windows.Forms.Button
		CType(Me.gridAccessViewOuter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gridAccessViewInner, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'gridAccessViewOuter
		'
		Me.gridAccessViewOuter.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		resources.ApplyResources(Me.gridAccessViewOuter, "gridAccessViewOuter")
		Me.gridAccessViewOuter.Name = "gridAccessViewOuter"
		'
		'gridAccessViewInner
		'
		Me.gridAccessViewInner.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		resources.ApplyResources(Me.gridAccessViewInner, "gridAccessViewInner")
		Me.gridAccessViewInner.Name = "gridAccessViewInner"
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.chkAddNewBoxes)
		Me.Panel1.Controls.Add(Me.chkEnableAlphaBlending)
		Me.Panel1.Controls.Add(Me.lblDescription)
		Me.Panel1.Controls.Add(Me.btnTitle)
		resources.ApplyResources(Me.Panel1, "Panel1")
		Me.Panel1.Name = "Panel1"
		'
		'chkAddNewBoxes
		'
		resources.ApplyResources(Me.chkAddNewBoxes, "chkAddNewBoxes")
		Me.chkAddNewBoxes.Name = "chkAddNewBoxes"
		'
		'chkEnableAlphaBlending
		'
		resources.ApplyResources(Me.chkEnableAlphaBlending, "chkEnableAlphaBlending")
		Me.chkEnableAlphaBlending.Name = "chkEnableAlphaBlending"
		'
		'lblDescription
		'
		resources.ApplyResources(Me.lblDescription, "lblDescription")
		Me.lblDescription.Name = "lblDescription"
		'
		'btnTitle
		'
		resources.ApplyResources(Me.btnTitle, "btnTitle")
		Me.btnTitle.Name = "btnTitle"
		'
		'frmAccessView
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.gridAccessViewInner)
		Me.Controls.Add(Me.gridAccessViewOuter)
		Me.Name = "frmAccessView"
		CType(Me.gridAccessViewOuter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gridAccessViewInner, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
End Namespace
