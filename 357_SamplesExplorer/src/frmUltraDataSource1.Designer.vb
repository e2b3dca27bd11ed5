Namespace SamplesExplorer
Partial Class frmUltraDataSource1
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private components As System.ComponentModel.IContainer

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents btnTitle As System.Windows.Forms.Button
	Friend WithEvents lblDescription As System.Windows.Forms.Label
	Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUltraDataSource1))
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.btnTitle = New System.Windows.Forms.Button
		Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.lblDescription = New System.Windows.Forms.Label
		Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
		Me.Panel1.SuspendLayout()
		CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.btnTitle)
		resources.ApplyResources(Me.Panel1, "Panel1")
		Me.Panel1.Name = "Panel1"
		'
		'btnTitle
		'
		resources.ApplyResources(Me.btnTitle, "btnTitle")
		Me.btnTitle.Name = "btnTitle"
		'
		'UltraGrid1
		'
		resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
		Me.UltraGrid1.Name = "UltraGrid1"
		'
		'lblDescription
		'
		resources.ApplyResources(Me.lblDescription, "lblDescription")
		Me.lblDescription.Name = "lblDescription"
		'
		'frmUltraDataSource1
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.lblDescription)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.UltraGrid1)
		Me.Name = "frmUltraDataSource1"
		Me.Panel1.ResumeLayout(False)
		CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
End Namespace
