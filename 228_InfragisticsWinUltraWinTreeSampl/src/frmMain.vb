Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinListView
Imports System.Text.RegularExpressions
Imports System.Text

''' <summary>
''' Form pairing the folder tree with a grouped file list. The list is rebuilt when tree nodes
''' are dropped on it and when a filter change is committed.
''' </summary>
Public Class frmMain

#Region "Private Variables"

	Private fileSystemSupport As FileSystemSupport
	''' <summary>
	''' Alternation of extensions such as ".gif$|.jpg$". An empty value lets every file pass.
	''' </summary>
	Private fileSearchPattern As String = String.Empty

#End Region ' Private Variables

#Region "Constructor"

	Public Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Must exist before Initialize, which calls its Load.
		Me.fileSystemSupport = New FileSystemSupport(Me.ultraTree1)

		Me.Initialize()

		Dim dynSL As New GetStyleLibrary()
		Infragistics.Win.AppStyling.StyleManager.Load(dynSL.GetIsl())
	End Sub

#End Region ' Constructor

#Region "Initialization"

	Private Sub Initialize()

		Me.InitializeFileNameFilter()

		Me.fileSystemSupport.Load()
		Me.InitializeListView(Me.ultraListView1)
	End Sub

	Private Sub InitializeFileNameFilter()

		Me.cboFileNameFilter.Items.Clear()
		Me.cboFileNameFilter.Items.Add(My.Resources.Resources.AllFiles + " (*.*)")
		Me.cboFileNameFilter.Items.Add(My.Resources.Resources.ImageFiles + " (*.gif;*.jpg;*.jpe;*.png;*.bmp;*.ico;*.dib;*.tif;*.wmf;*.ras;*.eps;*.pcx;*.pcd;*.tga;)")
		Me.cboFileNameFilter.Items.Add(My.Resources.Resources.AudioFiles + " (*.wav;*.ra;*.ram;*.au;*.aiff;)")
		Me.cboFileNameFilter.Items.Add(My.Resources.Resources.VideoFiles + " (*.avi;*.mpg;*.mpeg;*.mov;*.qt;)")
		Me.cboFileNameFilter.Items.Add(My.Resources.Resources.ExeFiles + " (*.exe;*.dll;*.ocx;)")
		Me.cboFileNameFilter.Items.Add(My.Resources.Resources.CodeFiles + " (*.cs;*.vb;*.cpp;)")
		Me.cboFileNameFilter.Items.Add(My.Resources.Resources.DataFiles + " (*.xsd;*.xml;*.mdf;*.mdb;)")
		AddHandler Me.cboFileNameFilter.SelectionChangeCommitted, AddressOf OnFileNameFilterSelectionChangeCommitted

		' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the
		' pattern stays empty at start, which matches the "All Files" entry.
		Me.cboFileNameFilter.SelectedIndex = 0

	End Sub

	Private Sub OnFileNameFilterSelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs)

		' Each extension in the item text ends with a semicolon, so "(*.gif;*.jpg;)" yields
		' ".gif;" and ".jpg;". The "(*.*)" entry has no semicolon and clears the pattern.
		Dim matches As MatchCollection = Regex.Matches(DirectCast(sender, ComboBox).Text, ".\w+;")

		Try

			' Extract extensions, if no extensions, then clear search 
			' pattern to indicate to match all extensions.
			If matches Is Nothing Or (matches IsNot Nothing AndAlso matches.Count = 0) Then
				Me.fileSearchPattern = String.Empty
				Return
			End If

			' Build a formatted search pattern to look for list of files
			' that have the specified extensions.
			Dim sb As New StringBuilder()

			Dim i As Integer
			For i = 0 To matches.Count - 1

				' Keeps only word characters and dots, so ".gif;" becomes ".gif". The "$"
				' appended next anchors it to the end of the extension.
				Dim ext As String = Regex.Replace(matches(i).Value, "[^\w\.]", String.Empty,
												  RegexOptions.IgnoreCase)
				sb.Append(ext)
				sb.Append("$")
				If i < matches.Count - 1 Then
					sb.Append("|")
				End If

			Next i

			Me.fileSearchPattern = sb.ToString()

		Finally

			' Runs even after the early return, so switching back to all files also refreshes
			' the list. It uses the tree's current selection, not the last dropped set.
			Dim selNodes As SelectedNodesCollection = Me.ultraTree1.SelectedNodes

			' Refresh list view based on selected nodes.
			If selNodes.Count > 0 Then
				PopulateListView(Me.ultraListView1, selNodes)
			End If

		End Try

	End Sub

	Private Sub InitializeListView(ByVal listView As UltraListView)

		If listView Is Nothing Then
			Throw New ArgumentNullException("listView")
		End If

		listView.SubItemColumns.Clear()
		listView.Items.Clear()
		listView.Groups.Clear()

		listView.MainColumn.Text = My.Resources.Resources.Name
		listView.MainColumn.DataType = GetType(String)

		Dim subItemCol1 As UltraListViewSubItemColumn = listView.SubItemColumns.Add("FileType")
		subItemCol1.Text = My.Resources.Resources.Type
		subItemCol1.DataType = GetType(String)

		Dim subItemCol2 As UltraListViewSubItemColumn = listView.SubItemColumns.Add("FileSize")
		subItemCol2.Text = My.Resources.Resources.Size
		subItemCol2.DataType = GetType(Integer)
		' Shown as whole kilobytes with grouping, e.g. 1536 shows as "1,536 KB".
		subItemCol2.Format = "#,###,##0 KB"
		subItemCol2.SubItemAppearance.TextHAlign = Infragistics.Win.HAlign.Right

		Dim subItemCol3 As UltraListViewSubItemColumn = listView.SubItemColumns.Add("DateModified")
		subItemCol3.Text = My.Resources.Resources.DateModified
		subItemCol3.DataType = GetType(Date)
		' Built from the current culture's short date and short time patterns when the list is
		' set up.
		subItemCol3.Format =
			String.Format("{0} {1}", Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern,
										Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern)

		listView.View = UltraListViewStyle.Details
		listView.ViewSettingsDetails.ColumnAutoSizeMode = UltraWinListView.ColumnAutoSizeMode.VisibleItemsAndHeader
		listView.ViewSettingsDetails.AutoFitColumns = UltraWinListView.AutoFitColumns.ResizeAllColumns

		' Allow drop so we can populate list view with correspnding nodes directories.
		listView.AllowDrop = True
		AddHandler listView.DragDrop, AddressOf OnListViewDragDrop
		AddHandler listView.DragOver, AddressOf OnListViewDragOver

		' Shows the explanatory text instead of the list until the first drop removes the
		' filter.
		listView.CreationFilter = New DemoCreationFilter()

	End Sub

	Private Sub OnListViewDragOver(ByVal sender As Object, ByVal e As DragEventArgs)
		' Every drag is offered a link. A drop without a SelectedNodesCollection leaves the
		' list unchanged.
		e.Effect = DragDropEffects.Link
	End Sub

	Private Sub OnListViewDragDrop(sender As Object, e As DragEventArgs)

		Dim listView As UltraListView = CType(sender, UltraListView)

		' Set creation filter to null as dropped.
		listView.CreationFilter = Nothing

		' Refresh list view based on selected nodes.
		Dim selNodes As SelectedNodesCollection = CType(e.Data.GetData(GetType(SelectedNodesCollection)),
			 SelectedNodesCollection)
		If selNodes IsNot Nothing Then
			PopulateListView(listView, selNodes)
		End If

	End Sub

	''' <summary>
	''' Items are cleared on every call but groups are not. Groups are keyed by full path, so a
	''' folder that is dropped again reuses its group. A folder whose files cannot be read, or
	''' that holds no files, gets no group.
	''' </summary>
	Private Sub PopulateListView(ByVal listView As UltraListView, ByVal selectedNodes As SelectedNodesCollection)

		If selectedNodes Is Nothing Then
			Throw New ArgumentNullException("selectedNodes")
		End If

		' Painting stays suspended until EndUpdate at the end, so the rebuilt items and groups
		' appear at once.
		listView.BeginUpdate()
		listView.Items.Clear()

		Dim i As Integer
		For i = 0 To selectedNodes.Count - 1

			Dim dirInfo As System.IO.DirectoryInfo = DirectCast(selectedNodes(i).Tag, System.IO.DirectoryInfo)

			' A node with no Tag is skipped.
			If dirInfo IsNot Nothing Then

				Dim files() As System.IO.FileInfo = Nothing
				Try
					' An access error, such as a folder the user cannot read, leaves files as
					' Nothing and the folder is skipped.
					files = dirInfo.GetFiles()
				Catch ex As Exception
					' Error trying to access a particular directory. Ignore.
				End Try

				If files IsNot Nothing AndAlso files.Length <> 0 Then

					' Always create a new group based on the current selected directory.
					Dim key As String = dirInfo.FullName
					If Not listView.Groups.Exists(key) Then
						listView.Groups.Add(key, dirInfo.Name)
					End If

					' Retrieve the new or existing list column that pertains to the current directory.
					Dim listGroup As UltraWinListView.UltraListViewGroup = listView.Groups(key)

					' Add specific files (pending file extension filter search) pertaining to current directory to listView.
					Dim startCount As Integer = listView.Items.Count
					Dim i2 As Integer
					For i2 = 0 To files.Length - 1

						Dim fileInfo As System.IO.FileInfo = files(i2)

						' Filter file extensions based on selected file extension.
						Dim fileName As String = fileInfo.Name
						Dim fileExtension As String = fileInfo.Extension
						' A file without an extension passes only when the pattern is empty.
						If Me.FilterFileExtension(fileExtension) Then
							If fileExtension IsNot Nothing AndAlso fileExtension.Length > 0 Then
								' For example, ".jpg" becomes "JPG" followed by the FileUC
								' resource text. An empty extension stays empty.
								fileExtension = fileExtension.Replace(".", String.Empty)
								fileExtension = fileExtension.ToUpper()
								fileExtension = String.Format("{0} " & My.Resources.Resources.FileUC, fileExtension)
							End If

							' Rounded up: 1 byte shows as 1 KB, 1025 bytes as 2 KB, and an
							' empty file as 0.
							Dim fileSizeInKb As Integer = CInt(Math.Ceiling(fileInfo.Length / 1024.0F))
							Dim subItems() As Object = {fileExtension, fileSizeInKb, fileInfo.LastWriteTime}

							Dim listViewItem As UltraListViewItem = New UltraListViewItem(fileName, subItems)
							listView.Items.Add(listViewItem)

							' Important: Associate item with item group for hierarchical layout.
							listViewItem.Group = listGroup
						End If

					Next i2

					Dim fileCount As Integer = listView.Items.Count - startCount
					' The singular word is used only for exactly one.
					Dim fileText As String = CStr(IIf(fileCount = 1, My.Resources.Resources.FileLC, My.Resources.Resources.Files))

					'
					' ************************************************************************************************
					' Important note: Make sure item for each call to this method (even if there are no items added to
					' listview after drop for this group (i.e. the files found is excluded by pattern search criteria) 
					' so that we always have at least an empty column.
					'
					' Important note: Ensure that existing list view columns are updated always with a new 
					' text regarding the corresponding directory name to make sure we always have the latest 
					' information of each directory name dropped.
					' ************************************************************************************************

					listGroup.Text = String.Format("{0} ({1} {2})", dirInfo.Name, fileCount, fileText)

				End If

			End If

		Next i

		' Resize first column so all texts/groups will fit.
		listView.MainColumn.PerformAutoResize()

		' Refresh list view.
		listView.EndUpdate()

	End Sub

	''' <summary>
	''' True when no pattern is set. Otherwise the match ignores case, so ".JPG" passes ".jpg$".
	''' </summary>
	Private Function FilterFileExtension(ByVal fileExtension As String) As Boolean

		If Me.fileSearchPattern Is Nothing Then
			Return True
		ElseIf Me.fileSearchPattern.Length = 0 Then
			Return True
		Else
			Return Regex.IsMatch(fileExtension, Me.fileSearchPattern, RegexOptions.IgnoreCase)
		End If

	End Function

#End Region ' Initialization

End Class
