Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinTabbedMdi


' This class is used to wrap an MdiTabSettings instance so it can be used in a PropertyGrid.
' The main reason for this is to override the ToString method of the MdiTabSettings so we
' can display the in question (tabgroup settings, tab settings, hidden tab settings, etc.)

Friend Class TabSettingsWrapper

	Friend Sub New(ByVal owner As Object, ByVal settings As MdiTabSettings)
		Initialize(owner, settings)
	End Sub

	Private _settings As MdiTabSettings = Nothing

	Friend ReadOnly Property Settings() As MdiTabSettings
		Get
			Return _settings
		End Get
	End Property

	Private _owner As Object = Nothing

	Friend ReadOnly Property Owner() As Object
		Get
			Return Me._owner
		End Get
	End Property


	Friend Sub Initialize(ByVal owner As Object, ByVal settings As MdiTabSettings)
		_settings = settings
		_owner = owner
	End Sub

	''' <summary>
	''' An owner of any other type, or Nothing, leaves the caption empty.
	''' </summary>
	Public Overrides Function ToString() As String

		Dim text As String

		If TypeOf (Me.Owner) Is UltraTabbedMdiManager Then
			text = "TabbedMdiManager TabSettings"
		ElseIf TypeOf (Me.Owner) Is MdiTabGroup Then
			Dim index As Integer = (CType(Me._owner, MdiTabGroup)).Index
			text = String.Format("MdiTabGroup {0} TabSettings", index)
		ElseIf TypeOf (Me.Owner) Is MdiTab Then
			Dim tab As MdiTab = CType(Me._owner, MdiTab)

			Dim tabIndex As Integer = tab.Index

			' A tab with no TabGroup gets the hidden-tab caption, formatted with only its own
			' index, so TabGroup is never dereferenced here.
			If tab.TabGroup Is Nothing Then
				text = String.Format(My.Resources.HiddenTabSettings, tabIndex)
			Else
				Dim tabGroupIndex As Integer = tab.TabGroup.Index
				' The resource receives the tab index, the group index and the resolved tab text,
				' in that order.
				text = String.Format(My.Resources.TabSettingsText, tabIndex, tabGroupIndex, tab.TextResolved)
			End If
		Else
			text = String.Empty
		End If

		Return text
	End Function
End Class
