' Lists every XML file in the Linear presets folder in a combo box and loads the selected file
' into the gauge. Setting the first index during Load raises ValueChanged, which loads the first
' preset.
Imports System.IO
Namespace Linear
Public Partial Class LinearPresetGallery
	Inherits Form
	Private _PresetsPath As String = System.IO.Path.Combine(Config.WorkingFolder, "..\Presets\Linear")
	Public Sub New()
		InitializeComponent()
	End Sub
	Private ReadOnly Property PresetsPath() As String
		Get
			Return _PresetsPath
		End Get
	End Property

	Private Sub LinearPresetGallery_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Dim di As New DirectoryInfo(Me.PresetsPath)
		For Each fi As FileInfo In di.GetFiles("*.xml")
			Me.ultraComboEditor1.Items.Add(fi.Name)
		Next fi
		Me.ultraComboEditor1.SelectedIndex = 0
	End Sub

	Private Sub ultraComboEditor1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditor1.ValueChanged
		' Clearing first leaves the gauge collection empty before the selected preset's gauges are
		' loaded.
		Me.ultraGauge1.Gauges.Clear()
		Me.ultraGauge1.LoadPreset(System.IO.Path.Combine(Me.PresetsPath, Me.ultraComboEditor1.SelectedItem.DisplayText), True)
	End Sub

End Class
End Namespace
