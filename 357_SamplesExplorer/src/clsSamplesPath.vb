' Locates the sample folders: the graphics folder by searching upward from the executable, and the
' database folder through Common.DataPath. The search results are computed once, in shared
' initializers, when the class is first used. DirectoriesFound is true only when both paths are
' non-empty, and clsADOInvoices checks it before touching the database.
Imports System.IO

Namespace SamplesExplorer
Public Class clsSamplesPath

	' Sample folder names
	Private Const PATH_GRAPHICS				As String = "Graphics"
	Private Const PATH_DB					As String = "AccessDBs"

	Shared samplesDBPath As String = GetDirectory(PATH_DB)
	Shared samplesGraphicsPath As String = GetDirectory(PATH_GRAPHICS)

	Friend Shared ReadOnly Property GraphicsPath() As String
		Get
			Return samplesGraphicsPath
		End Get
	End Property

	Friend Shared ReadOnly Property AccessDBPath() As String
		Get
			Return Common.DataPath
		End Get
	End Property

	Friend Shared ReadOnly Property DirectoriesFound() As Boolean
		Get
			Return ( _
				String.Empty <> AccessDBPath And _
				String.Empty <> GraphicsPath _
					)
		End Get
	End Property

	''' <summary>
	''' Starts at the executable's own folder and moves up one ancestor at a time, so for a program
	''' at a\b\app.exe it tries a\b, then a, then the root; it returns String.Empty if no level has
	''' the folder.
	''' </summary>
	Private Shared Function GetDirectory(ByVal directory As String) As String
		Dim strStartPath As String = Application.ExecutablePath
		Dim dirStart As DirectoryInfo = New DirectoryInfo(strStartPath)

		' Search each parent level for the folder
		Dim dirTemp As DirectoryInfo = dirStart.Parent
		While Not dirTemp Is Nothing
			Dim subDirectory As DirectoryInfo
			For Each subDirectory In dirTemp.GetDirectories(directory)
				' Requires an exact, case-sensitive name match on top of the search pattern.
				If subDirectory.Name = directory Then
					Return subDirectory.FullName
				End If
			Next
			dirTemp = dirTemp.Parent
		End While

		Return String.Empty
	End Function

End Class
End Namespace
