Namespace Linear
Partial Class LinearPresetGallery
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LinearPresetGallery))
		Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
		Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
		Me.ultraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.ultraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge()
		CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraExpandableGroupBox1.SuspendLayout()
		Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
		CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ultraExpandableGroupBox1
		'
		Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
		resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
		Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(292, 47)
		Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
		'
		'ultraExpandableGroupBoxPanel1
		'
		Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraComboEditor1)
		resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
		Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
		'
		'ultraComboEditor1
		'
		resources.ApplyResources(Me.ultraComboEditor1, "ultraComboEditor1")
		Me.ultraComboEditor1.Name = "ultraComboEditor1"
		'
		'ultraGauge1
		'
		resources.ApplyResources(Me.ultraGauge1, "ultraGauge1")
		Me.ultraGauge1.Name = "ultraGauge1"
		'
		'LinearPresetGallery
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.ultraGauge1)
		Me.Controls.Add(Me.ultraExpandableGroupBox1)
		Me.Name = "LinearPresetGallery"
		CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraExpandableGroupBox1.ResumeLayout(False)
		Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
		Me.ultraExpandableGroupBoxPanel1.PerformLayout()
		CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
	Private ultraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge
	Private WithEvents ultraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
End Class
End Namespace
