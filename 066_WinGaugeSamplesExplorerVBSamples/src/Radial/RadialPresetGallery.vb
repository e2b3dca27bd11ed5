' Lists the XML preset files from a Radial presets folder next to the working folder in a combo
' box, then loads whichever file is picked into the gauge control.
Imports System
Imports System.Windows.Forms
Imports System.IO
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.UltraGauge.Resources

Namespace Radial
	Partial Public Class RadialPresetGallery
		Inherits Form

		Private ReadOnly Property PresetsPath() As String
			Get
				Return _PresetsPath
			End Get
		End Property
		''' <summary>
		''' The ".." climbs one level above Config.WorkingFolder before descending into
		''' Presets\Radial.
		''' </summary>
		Private _PresetsPath As String = Path.Combine(Config.WorkingFolder, "..\Presets\Radial")

        Public Sub New()
            Me.InitializeComponent()
        End Sub

		Private Sub RadialPresetGallery_Load(sender As Object, e As EventArgs) Handles MyBase.Load
			Dim dir As New DirectoryInfo(PresetsPath)
			For Each file As FileInfo In dir.GetFiles("*.xml")
				Me.ultraComboEditor1.Items.Add(file.Name)
			Next

			' Selects the first file, in the order GetFiles returned them.
			Me.ultraComboEditor1.SelectedIndex = 0
		End Sub

		Private Sub ultraComboEditor1_ValueChanged(sender As Object, e As EventArgs) Handles ultraComboEditor1.ValueChanged
			' Removes the existing gauges so that only the chosen preset's gauges are shown.
			Me.ultraGauge1.Gauges.Clear()
			Me.ultraGauge1.LoadPreset(Path.Combine(PresetsPath(), Me.ultraComboEditor1.SelectedItem.DisplayText), True)
		End Sub
	End Class
End Namespace
