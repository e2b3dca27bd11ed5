Partial Public Class AppearancePicker
	Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

	'Required by the Windows Form Designer 
	Private ReadOnly _components As System.ComponentModel.Container = Nothing

	Friend PropertyGrid As System.Windows.Forms.PropertyGrid
	Friend CmdOK As System.Windows.Forms.Button

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		'Put your own clean up code in here
		If disposing Then
			If Not (_components Is Nothing) Then
				_components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppearancePicker))
		Me.PropertyGrid = New System.Windows.Forms.PropertyGrid()
		Me.CmdOK = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		' 
		' PropertyGrid
		' 
		resources.ApplyResources(Me.PropertyGrid, "PropertyGrid")
		Me.PropertyGrid.LineColor = System.Drawing.SystemColors.ScrollBar
		Me.PropertyGrid.Name = "PropertyGrid"
		' 
		' CmdOK
		' 
		Me.CmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
		resources.ApplyResources(Me.CmdOK, "CmdOK")
		Me.CmdOK.Name = "CmdOK"
		AddHandler Me.CmdOK.Click, AddressOf Me.cmdOK_Click
		' 
		' AppearancePicker
		' 
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.PropertyGrid)
		Me.Controls.Add(Me.CmdOK)
		Me.Name = "AppearancePicker"
		AddHandler Me.Load, AddressOf Me.frmAppearancePicker_Load
		AddHandler Me.Resize, AddressOf Me.frmAppearancePicker_Resize
		Me.ResumeLayout(False)

	End Sub

#End Region
End Class
