' Pairs an MdiTabGroupSettings object with its owner so that ToString can label the settings by
' that owner: the manager itself, or a tab group identified by its index.
Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win


Friend Class TabGroupSettingsWrapper
	Sub New(ByVal owner As Object, ByVal settings As MdiTabGroupSettings)
		Me.Initialize(owner, settings)
	End Sub

	Private _settings As MdiTabGroupSettings = Nothing

	Friend ReadOnly Property Settings() As MdiTabGroupSettings
		Get
			Return _settings
		End Get
	End Property

	Private _owner As Object = Nothing

	Friend ReadOnly Property Owner() As Object
		Get
			Return _owner
		End Get
	End Property

	''' <summary>
	''' The constructor also calls this, so an existing wrapper can be re-pointed at new settings.
	''' </summary>
	Friend Sub Initialize(ByVal owner As Object, ByVal settings As MdiTabGroupSettings)
		_owner = owner
		_settings = settings
	End Sub

	Public Overrides Function ToString() As String
		Dim text As String
		' Any other owner, including Nothing, produces an empty label.
		If TypeOf (Me._owner) Is UltraTabbedMdiManager Then
			text = "TabbedMdiManager TabGroupSettings"
		ElseIf TypeOf (Me._owner) Is MdiTabGroup Then
			Dim index As Integer = (CType(Me._owner, MdiTabGroup)).Index
			' The resource text is joined into the format string before formatting, so any braces
			' in it act as format items; index 2 yields "MdiTabGroup 2 " followed by that text.
			text = String.Format("MdiTabGroup {0} " + My.Resources.Settings, index)
		Else
			text = String.Empty
		End If

		Return text
	End Function
End Class
