' Removes tiles from a live tile view group, loads images from the assembly that holds this code,
' and defines TileInfo. TileInfo holds one tile's image name, header and two lines of text, all
' filled in by its constructor. RemoveTile also refreshes a count label after each call.
Imports System.Linq
Imports System.Globalization
Imports System.Reflection
Imports Infragistics.Win.UltraWinLiveTileView

Namespace LiveTileView
Partial Public Class SampleForm
	Inherits System.Windows.Forms.Form

	Public Sub RemoveTile(ByVal group As TileGroup)
		' Only the last tile is removed; an empty group is left as it is, and the label is still
		' refreshed.
		Dim count As Int32 = group.Tiles.Count
		If count > 0 Then
			group.Tiles.Remove(group.Tiles(count - 1))
		End If

		' member variable or get from ui
		_grpCount = Me.ultraLiveTileView1.Groups.Count
		' The label shows the number of groups in the view, not tiles. It is formatted with the
		' invariant culture, so it reads the same under any locale.
		Me.lblGroupCount.Text = _grpCount.ToString(CultureInfo.InvariantCulture)
	End Sub

	Private Shared Function GetImage(ByVal imageName As String) As Image
		Dim assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
		Dim resources As String() = assembly.GetManifestResourceNames()
		' The image is looked up by imageName through GetImageResource on the executing assembly.
		Return assembly.GetImageResource(imageName)
	End Function

End Class

Public Class TileInfo

	Public Property ImageName() As String
		Get
			Return m_ImageName
		End Get
		Set(value As String)
			m_ImageName = value
		End Set
	End Property
	Private m_ImageName As String

	Public Property HeaderText() As String
		Get
			Return m_HeaderText
		End Get
		Set(value As String)
			m_HeaderText = value
		End Set
	End Property
	Private m_HeaderText As String

	Public Property TileText1() As String
		Get
			Return m_TileText1
		End Get
		Set(value As String)
			m_TileText1 = value
		End Set
	End Property
	Private m_TileText1 As String

	Public Property TileText2() As String
		Get
			Return m_TileText2
		End Get
		Set(value As String)
			m_TileText2 = value
		End Set
	End Property
	Private m_TileText2 As String

	''' <summary>
	''' All four values pass through the properties, so one call fully describes a tile; null
	''' arguments are stored as given.
	''' </summary>
	Public Sub New(ByVal imageName As String, ByVal headerText As String, ByVal tileText1 As String, ByVal tileText2 As String)
		Me.ImageName = imageName
		Me.HeaderText = headerText
		Me.TileText1 = tileText1
		Me.TileText2 = tileText2
	End Sub
End Class
End Namespace
