' Runs a Windows Explorer–style file browser in which a folder tree, a breadcrumb navigation bar
' and a back/forward navigation toolbar all drive one list view of folders and files. Each of the
' three navigators maps its own entries to tree nodes through their Tag, and every navigation goes
' through Navigate. Navigate switches off the other controls' selection events, fills the node's
' child folders on demand, refills the list view, and then brings the other two navigators into
' line. The list view's context menu is rebuilt on each right-click to match what was clicked: the
' view background, an item or a column header. Picking a menu entry changes the view style, column
' sorting or visibility, grouping, or renames or deletes the file system object behind an item.
Imports System.IO
Imports System.Text

Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.IGControls
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree

#Region "frmMain"
Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region "Constants"

	''' <summary>
	''' Turns on in-place renaming of list items in InitializeUI, enables the Rename menu entry, and
	''' is listed in the startup warning.
	''' </summary>
	Private Shared ReadOnly ALLOW_FILE_RENAME As Boolean = True
	''' <summary>
	''' Enables the Delete menu entry and is listed in the startup warning. While it is False, the
	''' delete path in menuItem_Click cannot be reached from the menu.
	''' </summary>
	Private Shared ReadOnly ALLOW_FILE_DELETE As Boolean = False

#End Region ' Constants

#Region "Private Member Variables"

	' Used to optimize appearance retrieval
	Private cachedAppearances As Dictionary(Of String, AppearanceBase) = Nothing

	''' <summary>
	''' The item text captured when editing starts, so lvwFiles_ItemExitingEditMode can tell whether
	''' the name really changed.
	''' </summary>
	Private beforeEditText As String

	Private isNodeSelectedFromNavigationToolbar As Boolean
	Private _fileSystemSupport As FileSystemSupport = Nothing
	Private _iconManager As IconManager = Nothing

#End Region ' Private Member Variables

#Region "Enumerations"

	''' <summary>
	''' Tells Navigate which control started a navigation, so it does not push the change back into
	''' the control that raised it.
	''' </summary>
	Private Enum NavigateSource
		Tree
		NavigationToolbar
		NavigationBar
	End Enum

#End Region ' Enumerations

#Region "Properties - private"

	''' <summary>
	''' Joins the current culture's short date and short time patterns with a space; under en-US
	''' this gives "M/d/yyyy h:mm tt". Both date columns use this format.
	''' </summary>
	Private Shared ReadOnly Property DateFormat() As String
		Get
			Return String.Format("{0} {1}", System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern, System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern)
		End Get
	End Property

	Private Shared ReadOnly Property FileSizeFormat() As String
		Get
			' Whole kilobytes with group separators, so 1234 shows as "1,234 KB" and 0 shows as "0
			' KB".
			Return "#,###,##0 KB"
		End Get
	End Property

	''' <summary>
	''' Creates the helper on first use and returns it typed as Object, so member calls made through
	''' this property are bound at run time.
	''' </summary>
	Private ReadOnly Property FileSystemSupport() As Object
		Get
			If Me._fileSystemSupport Is Nothing Then
				Me._fileSystemSupport = New FileSystemSupport()
			End If
			Return Me._fileSystemSupport
		End Get
	End Property

	''' <summary>
	''' Created lazily on first access, the same way as FileSystemSupport. Returned as Object, so
	''' GetBitmap calls are resolved at run time.
	''' </summary>
	Private ReadOnly Property IconManager() As Object
		Get
			If Me._iconManager Is Nothing Then
				Me._iconManager = New IconManager()
			End If
			Return Me._iconManager
		End Get
	End Property

#End Region ' Properties - private

#Region "Methods - private"

	''' <summary>
	''' Configures the tree and the list view, defines the sub-item columns, and seeds the tree and
	''' navigation bar with their root nodes. The columns are added in a fixed order: Size, Type,
	''' DateModified, DateCreated, Attributes. PopulateListView fills sub-items by position 0 to 4
	''' in that same order. AssignItemsToGroups looks columns up by these keys, so renaming or
	''' reordering a column must be matched in both places.
	''' </summary>
	Private Sub InitializeUI()
		Me.tvwFolders.DisplayStyle = UltraTreeDisplayStyle.Windows7
		Me.tvwFolders.Override.ShowExpansionIndicator = ShowExpansionIndicator.CheckOnDisplay

		Me.lvwFiles.View = UltraListViewStyle.Details
		Me.lvwFiles.ItemSettings.LassoSelectMode = LassoSelectMode.LeftMouseButton
		Me.lvwFiles.ItemSettings.SelectionType = SelectionType.Extended

		' Folders get no image of their own in PopulateListView, so this default image is what
		' they show. lvwFiles_ViewChanged replaces it whenever the view changes.
		Me.lvwFiles.ItemSettings.DefaultImage = Me.GetFolderIcon(Me.lvwFiles.View)

		' PopulateListViewContextMenu refills this menu in lvwFiles_MouseDown before the control
		' shows it.
		Me.lvwFiles.ContextMenu = Me.contextMenu1

		Me.lvwFiles.SubItemColumns.Clear()
		Me.lvwFiles.MainColumn.Text = My.Resources.Name

		Me.lvwFiles.ViewSettingsDetails.SubItemColumnsVisibleByDefault = True
		Me.lvwFiles.ViewSettingsTiles.SubItemsVisibleByDefault = True
		Me.lvwFiles.ItemSettings.SubItemsVisibleInToolTipByDefault = True


		' IIf returns Object, so the chosen DefaultableBoolean is converted back when it is
		' assigned.
		Me.lvwFiles.ItemSettings.AllowEdit = IIf(ALLOW_FILE_RENAME, DefaultableBoolean.True, DefaultableBoolean.False)

		Dim subItemColumn As UltraListViewSubItemColumn = Me.lvwFiles.SubItemColumns.Add("Size")
		subItemColumn.DataType = GetType(Long)
		subItemColumn.Format = FileSizeFormat
		subItemColumn.SubItemAppearance.TextHAlign = Infragistics.Win.HAlign.Right
		subItemColumn.Text = My.Resources.Size

		Dim subItemColumn2 As UltraListViewSubItemColumn = Me.lvwFiles.SubItemColumns.Add("Type")
		subItemColumn2.DataType = GetType(String)
		subItemColumn2.Text = My.Resources.Type

		Dim subItemColumn3 As UltraListViewSubItemColumn = Me.lvwFiles.SubItemColumns.Add("DateModified")
		subItemColumn3.Text = My.Resources.DateModified
		subItemColumn3.DataType = GetType(DateTime)
		subItemColumn3.Format = DateFormat

		Dim subItemColumn4 As UltraListViewSubItemColumn = Me.lvwFiles.SubItemColumns.Add("DateCreated")
		subItemColumn4.Text = My.Resources.DateCreated
		subItemColumn4.DataType = GetType(DateTime)
		subItemColumn4.Format = DateFormat
		' Date Created starts hidden in all three places. The column-header menu can turn it on,
		' and the "Arrange Icons By" submenu ignores it while it stays hidden in Details view.
		subItemColumn4.VisibleInTilesView = DefaultableBoolean.False
		subItemColumn4.VisibleInDetailsView = DefaultableBoolean.False
		subItemColumn4.VisibleInToolTip = DefaultableBoolean.False

		Dim subItemColumn5 As UltraListViewSubItemColumn = Me.lvwFiles.SubItemColumns.Add("Attributes")
		subItemColumn5.DataType = GetType(String)
		subItemColumn5.VisibleInTilesView = DefaultableBoolean.False
		subItemColumn5.VisibleInDetailsView = DefaultableBoolean.False
		subItemColumn5.VisibleInToolTip = DefaultableBoolean.False
		subItemColumn5.Text = My.Resources.Attributes

		' Grouping starts off. The "Show Groups" menu entry flips this, and AssignItemsToGroups
		' returns early while it is False.
		Me.lvwFiles.ShowGroups = False

		' Set up a custom sort comparer
		Me.lvwFiles.MainColumn.SortComparer = New FileSystemSortComparer(Me.lvwFiles.MainColumn)

		' A custom item draw filter to draw selected images
		Me.lvwFiles.DrawFilter = New UltraListViewSelectedImageDrawFilter()

		' Every sub-item column gets its own comparer bound to that column, like the main column
		' above, so sorting by any header goes through FileSystemSortComparer.
		For i As Integer = 0 To Me.lvwFiles.SubItemColumns.Count - 1
			Dim subItem As UltraListViewSubItemColumn = Me.lvwFiles.SubItemColumns(i)
			subItem.SortComparer = New FileSystemSortComparer(subItem)
		Next i

		Me.lvwFiles.ViewSettingsDetails.ColumnAutoSizeMode = ColumnAutoSizeMode.VisibleItemsAndHeader

		Me.lvwFiles.ViewSettingsDetails.AutoFitColumns = AutoFitColumns.ResizeAllColumns

		' Populate the folder tree with root nodes
		AddHandler Me.unbFolders.InitializeLocations, AddressOf unbFolders_InitializeLocations
		' Must run after the handler is attached, so the navigation bar's location initialization
		' for the root locations reaches this form.
		Me.PopulateRoot()

		Dim actionButton As New UltraNavigationBarActionButton("Refresh")
		actionButton.Settings.Appearance.Image = Me.IconManager.GetBitmap(IconName.Refresh32)
		Me.unbFolders.ActionButtons.Add(actionButton)
		AddHandler Me.unbFolders.ActionButtonClicked, AddressOf unbFolders_ActionButtonClicked

	End Sub

	''' <summary>
	''' Rebuilds the shared context menu for one of three contexts. A view style gives view choices
	''' plus the "Arrange Icons By" submenu. A list item gives Delete and Rename. A column gives
	''' visibility toggles and auto-fit. Each entry stores in Tag what menuItem_Click needs to act
	''' on it, so the Tag type chosen here decides which branch handles the click. Any other context
	''' leaves the menu empty.
	''' </summary>
	Public Sub PopulateListViewContextMenu(ByVal context As Object)
		' Clear all the menu items.
		Me.contextMenu1.MenuItems.Clear()

		' Declare an IGMenuItem object.
		Dim menuItem As IGMenuItem = Nothing
		Dim i As Integer

		If TypeOf context Is UltraListViewStyle Then
			' GetNames and GetValues list the members in the same order, so index i pairs each
			' name with its value.
			Dim styleNames() As String = [Enum].GetNames(GetType(UltraListViewStyle))
			Dim styleValues As Array = [Enum].GetValues(GetType(UltraListViewStyle))

			For i = 0 To styleValues.Length - 1
				menuItem = New IGMenuItem(styleNames(i), New System.EventHandler(AddressOf Me.menuItem_Click))
				Dim style As UltraListViewStyle = CType(styleValues.GetValue(i), UltraListViewStyle)
				menuItem.Tag = style
				If Me.lvwFiles.View = style Then
					menuItem.Checked = True
				End If
				contextMenu1.MenuItems.Add(menuItem)
			Next i

			contextMenu1.MenuItems.Add(New IGMenuItem("-"))

			' Add the ArrangeIconsBy to the context menu
			Dim arrangeIconsBy As New IGMenuItem(My.Resources.ArrangeIconsBy)
			arrangeIconsBy.Tag = "ArrangeIconsBy"
			contextMenu1.MenuItems.Add(arrangeIconsBy)

			' Add the Name column as a sub item to the ArrangeIconsBy item
			menuItem = New IGMenuItem(Me.lvwFiles.MainColumn.TextResolved, New System.EventHandler(AddressOf Me.menuItem_Click))
			menuItem.Tag = Me.lvwFiles.MainColumn
			' A column counts as checked when it has any sort direction; the submenu does not show
			' which direction.
			menuItem.Checked = (Me.lvwFiles.MainColumn.Sorting <> Sorting.None)
			arrangeIconsBy.MenuItems.Add(menuItem)

			For i = 0 To Me.lvwFiles.SubItemColumns.Count - 1
				Dim column As UltraListViewSubItemColumn = Me.lvwFiles.SubItemColumns(i)
				' Columns hidden in Details view are left out, so you cannot sort by a column you
				' cannot see.
				If column.VisibleInDetailsView <> DefaultableBoolean.False Then
					menuItem = New IGMenuItem(column.TextResolved, New System.EventHandler(AddressOf Me.menuItem_Click))
					menuItem.Tag = column
					menuItem.Checked = (column.Sorting <> Sorting.None)
					arrangeIconsBy.MenuItems.Add(menuItem)
				End If
			Next i

			arrangeIconsBy.MenuItems.Add(New IGMenuItem("-"))

			Dim showGroups As New IGMenuItem(My.Resources.ShowGroups, New System.EventHandler(AddressOf Me.menuItem_Click))
			showGroups.Checked = Me.lvwFiles.ShowGroups
			showGroups.Tag = "ShowGroups"
			arrangeIconsBy.MenuItems.Add(showGroups)
		ElseIf TypeOf context Is UltraListViewItem Then
			Dim item As UltraListViewItem = CType(context, UltraListViewItem)

			' Add a Delete MenuItem
			menuItem = New IGMenuItem(My.Resources.Delete, New System.EventHandler(AddressOf Me.menuItem_Click))
			menuItem.Tag = item
			' Delete and Rename are always added, but enabled only by the two constants at the top
			' of the class.
			menuItem.Enabled = ALLOW_FILE_DELETE
			contextMenu1.MenuItems.Add(menuItem)

			' Add a Rename MenuItem
			menuItem = New IGMenuItem(My.Resources.Rename, New System.EventHandler(AddressOf Me.menuItem_Click))
			menuItem.Tag = item
			menuItem.Enabled = ALLOW_FILE_RENAME
			contextMenu1.MenuItems.Add(menuItem)
		ElseIf TypeOf context Is UltraListViewColumnBase Then
			' Create the Name column MenuItem
			menuItem = New IGMenuItem(Me.lvwFiles.MainColumn.TextResolved, New System.EventHandler(AddressOf Me.menuItem_Click))
			' The Name column cannot be hidden, so its entry is always checked and disabled.
			menuItem.Tag = Me.lvwFiles.MainColumn
			menuItem.Checked = True
			menuItem.Enabled = False
			contextMenu1.MenuItems.Add(menuItem)

			For i = 0 To Me.lvwFiles.SubItemColumns.Count - 1
				Dim subItemColumn As UltraListViewSubItemColumn = Me.lvwFiles.SubItemColumns(i)
				Dim visible As Boolean = (subItemColumn.VisibleInDetailsView <> DefaultableBoolean.False)
				menuItem = New IGMenuItem(subItemColumn.TextResolved, New System.EventHandler(AddressOf Me.menuItem_Click))
				menuItem.Tag = subItemColumn
				menuItem.Checked = visible
				contextMenu1.MenuItems.Add(menuItem)
			Next i

			contextMenu1.MenuItems.Add("-")

			Dim autoFitColumnsItem As New IGMenuItem(My.Resources.AutoFitColumns, New System.EventHandler(AddressOf Me.menuItem_Click))
			' The Tag only marks this entry's type for menuItem_Click. The click handler toggles
			' between ResizeAllColumns and None based on the check state, not on this value.
			autoFitColumnsItem.Tag = AutoFitColumns.Default
			If Me.lvwFiles.ViewSettingsDetails.AutoFitColumns = AutoFitColumns.ResizeAllColumns Then
				autoFitColumnsItem.Checked = True
			End If
			contextMenu1.MenuItems.Add(autoFitColumnsItem)
		End If
	End Sub

	''' <summary>
	''' Builds the fixed top of the hierarchy, Desktop with My Computer under it, as paired tree
	''' nodes and navigation-bar locations. Each location's Tag points at its tree node, which the
	''' navigation-bar handlers rely on. Drives and folders are added later by PopulateChildFolders.
	''' </summary>
	Private Sub PopulateRoot()
		' Add the Desktop and MyComputer root nodes
		Dim desktop As UltraTreeNode = Me.tvwFolders.Nodes.Add("Desktop", My.Resources.Desktop)
		desktop.Override.NodeAppearance.Image = Me.IconManager.GetBitmap(IconName.Desktop)
		desktop.Override.ExpandedNodeAppearance.Image = Me.IconManager.GetBitmap(IconName.Desktop)

		' All the root locations have to be added manually
		Dim desktopLocation As UltraNavigationBarLocation = unbFolders.RootLocation
		' The keys "Desktop" and "MyComputer" are compared by PopulateChildFolders to decide how
		' to fill children, so they must stay in step with those checks.
		desktopLocation.Key = "Desktop"
		desktopLocation.Settings.Appearance.Image = Me.IconManager.GetBitmap(IconName.Desktop)
		desktopLocation.IncludeTextInFullPath = False
		desktopLocation.Tag = desktop

		Dim myComputer As UltraTreeNode = desktop.Nodes.Add("MyComputer", My.Resources.MyComputer)
		myComputer.Override.NodeAppearance.Image = Me.IconManager.GetBitmap(IconName.MyComputer)
		myComputer.Override.ExpandedNodeAppearance.Image = Me.IconManager.GetBitmap(IconName.MyComputer)

		Dim myComputerLocation As UltraNavigationBarLocation = desktopLocation.Locations.Add("MyComputer", My.Resources.MyComputer)
		myComputerLocation.Settings.Appearance.Image = Me.IconManager.GetBitmap(IconName.MyComputer)
		myComputerLocation.IncludeTextInFullPath = False
		myComputerLocation.Tag = myComputer

		' Folders tree does not have any images, so use the NodeAppearance for images
		Me.tvwFolders.Override.NodeAppearance.Image = Me.IconManager.GetBitmap(IconName.FolderSmall)
		Me.tvwFolders.Override.ExpandedNodeAppearance.Image = Me.IconManager.GetBitmap(IconName.FolderOpenSmall)

		Me.unbFolders.LocationSettings.Appearance.Image = Me.IconManager.GetBitmap(IconName.FolderSmall)

		' Expand and select the desktop node
		desktop.Expanded = True
		' Selecting the node raises AfterSelect, which runs Navigate for Desktop and fills the
		' list view for the first time.
		desktop.Selected = True
	End Sub

	''' <summary>
	''' Replaces the list contents with the folders and then the files of the node's directory, and
	''' rebuilds groups. The list is auto-sized inside a BeginUpdate/EndUpdate pair so the whole
	''' change draws once. Nodes without a Tag, such as Desktop and My Computer, leave the list
	''' untouched. The Finally block restores the cursor and ends the update even if reading the
	''' directory throws.
	''' </summary>
	Private Sub PopulateListView(ByVal node As UltraTreeNode)
		If node Is Nothing OrElse node.Tag Is Nothing Then
			Return
		End If

		Try
			Me.lvwFiles.BeginUpdate()
			Me.Cursor = Cursors.WaitCursor
			Me.lvwFiles.Items.Clear()

			' Get folders and files
			Dim folders As System.IO.DirectoryInfo() = Me.FileSystemSupport.GetDirectories(node)
			Dim files As System.IO.FileInfo() = Me.FileSystemSupport.GetFiles(node)

			' Add the folders
			If folders IsNot Nothing Then
				' Items are collected in an array and added with one AddRange call rather than one
				' at a time.
				Dim items(folders.Length - 1) As UltraListViewItem

				For count As Integer = 0 To folders.Length - 1
					Dim folder As DirectoryInfo = folders(count)
					Dim subItems(Me.lvwFiles.SubItemColumns.Count) As UltraListViewSubItem

					For i As Integer = 0 To subItems.Length - 1
						subItems(i) = New UltraListViewSubItem()
					Next i

					' Folders have no size value. AssignItemsToGroups treats the missing value as
					' 0 but places folders in their own "Folders" group before the size test.
					subItems(0).Value = Nothing
					subItems(1).Value = My.Resources.FileFolder
					subItems(2).Value = folder.LastWriteTime
					subItems(3).Value = folder.CreationTime
					subItems(4).Value = Me.FileSystemSupport.GetDisplayString(folder.Attributes)

					Dim item As New UltraListViewItem(folder.Name, subItems)
					item.Tag = folder
					items(count) = item
				Next count

				Me.lvwFiles.Items.AddRange(items)
			End If

			' Add the files
			If files IsNot Nothing Then
				Dim items(files.Length - 1) As UltraListViewItem

				For count As Integer = 0 To files.Length - 1
					Dim file As FileInfo = files(count)
					Dim subItems(Me.lvwFiles.SubItemColumns.Count) As UltraListViewSubItem

					For i As Integer = 0 To subItems.Length - 1
						subItems(i) = New UltraListViewSubItem()
					Next i

					' Bytes are rounded up to whole kilobytes, so 1 to 1024 bytes shows as 1 KB,
					' 1500 bytes shows as 2 KB, and an empty file shows as 0 KB.
					subItems(0).Value = Math.Ceiling(file.Length / 1024.0)
					subItems(1).Value = file.Extension
					subItems(2).Value = file.LastWriteTime
					subItems(3).Value = file.CreationTime
					subItems(4).Value = Me.FileSystemSupport.GetDisplayString(file.Attributes)

					Dim item As New UltraListViewItem(file.Name, subItems)
					item.Tag = file
					Me.SetAppearance(item)

					' Disables associated items
					If file.Extension.ToLower() = ".sys" Or file.Extension.ToLower() = ".dll" Then
						item.Enabled = False
					End If
					items(count) = item
				Next count

				Me.lvwFiles.Items.AddRange(items)
			End If

			Me.AssignItemsToGroups()

			Dim sizeMode As ColumnAutoSizeMode = ColumnAutoSizeMode.Header
			' Measuring every item is only done for small lists. With 100 items or fewer the
			' column fits all items and the header; with 250 items only the visible ones are
			' measured.
			If Me.lvwFiles.Items.Count <= 100 Then
				sizeMode = sizeMode Or ColumnAutoSizeMode.AllItems
			Else
				sizeMode = sizeMode Or ColumnAutoSizeMode.VisibleItems
			End If

			Me.lvwFiles.MainColumn.PerformAutoResize(sizeMode)
		Finally
			Me.Cursor = Cursors.Default
			Me.lvwFiles.EndUpdate(True)
		End Try
	End Sub

	''' <summary>
	''' Gives a file item its icon. Executables, libraries, icons and bitmaps get their own per-file
	''' image. Other files share one cached Appearance per extension and icon size, created on the
	''' first file of that kind.
	''' </summary>
	Private Sub SetAppearance(ByVal item As UltraListViewItem)
		' Set the appearance for the files, otherwise each item uses the default Appearance
		' which looks exactly the same but uses too much memory. The focus is on assigning
		' different appearances to items only applying an appearance for each different file
		' extension.  This way, items that have the same extension will have the same Appearance
		' assigned to it, and the image selected from IconFromFileExtension will be different.
		'
		If item.Tag Is Nothing Then
			Return
		End If

		Dim fileInfo As FileInfo = Nothing
		If TypeOf item.Tag Is FileInfo Then
			fileInfo = CType(item.Tag, FileInfo)
		End If
		If fileInfo Is Nothing Then
			Return
		End If

		Dim hIcon As IntPtr = IntPtr.Zero


		Try
			' Extract some repeatedly used properties
			Dim fileName As String = fileInfo.FullName
			Dim extension As String = fileInfo.Extension.ToLower()
			Dim bitMap As Bitmap = Nothing

			' Use large icons, unless we're using the details view.  It looks terrible.
			Dim iconSize As IconSize = IconSize.Large
			' Large icons are used everywhere except Details and List views. This is also why the
			' cache key includes the size: ".txt_Small" and ".txt_Large" are cached separately.
			If Me.lvwFiles.View = UltraListViewStyle.Details Or Me.lvwFiles.View = UltraListViewStyle.List Then
				iconSize = IconSize.Small
			End If

			' Set the image for certain special files, otherwise retrieve the image for
			' the file extension.
			If extension.ToLower() = ".exe" Or extension.ToLower() = ".dll" Or extension.ToLower() = ".ico" Or extension.ToLower() = ".bmp" Then
				' These four types are looked up per file because each one can carry its own icon.
				' The image is set on the item's own appearance and the shared cache is skipped.
				Dim icon As Icon = CType(Me.FileSystemSupport.IconFromFile(fileName, iconSize, hIcon), Icon)
				If icon IsNot Nothing Then
					bitMap = CType(IIf(icon IsNot Nothing, DrawUtility.IconToBitmap(icon), Nothing), Bitmap)
					If bitMap IsNot Nothing Then
						item.Appearance.Image = bitMap
						Return
					End If
				End If
			End If

			If cachedAppearances Is Nothing Then
				' The cache is created on first use and compares keys without regard to case, so
				' ".TXT" and ".txt" share one entry.
				cachedAppearances = New Dictionary(Of String, AppearanceBase)(System.StringComparer.InvariantCultureIgnoreCase)
			End If

			Dim cacheKey As String = String.Format("{0}_{1}", extension, iconSize.ToString())

			' A cache hit assigns the same Appearance object to every item with that extension and
			' size.
			If cachedAppearances.ContainsKey(cacheKey) Then
				item.Appearance = cachedAppearances(cacheKey)
				Return
			End If

			Dim appearance As New Appearance()

			' Use a Higher resolution version of 16x16 to make the FileExtension icons look sharp
			Dim ic As Icon = CType(Me.FileSystemSupport.IconFromFileExtension(extension, iconSize, hIcon), Icon)
			' If no icon is found, a null image is still cached, so later files with that
			' extension skip the lookup and use the default image.
			bitMap = CType(IIf(ic IsNot Nothing, DrawUtility.IconToBitmap(ic), Nothing), Bitmap)

			' Assign the icon in the appearance, then add the appearance to the cache
			appearance.Image = bitMap
			cachedAppearances.Add(cacheKey, appearance)

			item.Appearance = appearance
		Finally
			' Owner responsibilities in the handling of IconHandles
			If Not [Object].Equals(IntPtr.Zero, hIcon) Then
				' Any non-zero icon handle left after the lookup is handed to
				' FileSystemSupport.IconHandles, including on early returns and exceptions, since
				' this runs in Finally.
				Me.FileSystemSupport.IconHandles.Add(hIcon)
			End If
		End Try
	End Sub

	''' <summary>
	''' Entry point from the navigation bar: the location's Tag holds its tree node.
	''' </summary>
	Private Sub PopulateChildFolders(ByVal location As UltraNavigationBarLocation)
		Dim node As UltraTreeNode = CType(location.Tag, UltraTreeNode)
		Me.PopulateChildFolders(node, location)
	End Sub

	Private Sub PopulateChildFolders(ByVal node As UltraTreeNode)
		' Entry point from the tree: the matching navigation-bar location is found by the node's
		' FullPath.
		Dim location As UltraNavigationBarLocation = unbFolders.FromFullPath(node.FullPath)
		Me.PopulateChildFolders(node, location)
	End Sub

	''' <summary>
	''' Fills a node's children only once, the first time it is expanded or navigated to. A node
	''' that already has children returns at once. Regular folders get one child per subdirectory,
	''' added in step to the tree and the navigation bar. My Computer gets one child per drive that
	''' has a root directory. Desktop gets nothing here, because its only child was added by
	''' PopulateRoot.
	''' </summary>
	Private Sub PopulateChildFolders(ByVal node As UltraTreeNode, ByVal location As UltraNavigationBarLocation)
		If node.HasNodes Then
			Return
		End If

		' Expand out the tree and nav bar to include the subfolders.
		' Do not expand Me.unbFolders.Locations, so we don't unwind all of our navigation
		If node.Key <> "MyComputer" AndAlso node.Key <> "Desktop" Then
			Dim folders As System.IO.DirectoryInfo() = Me.FileSystemSupport.GetDirectories(node)
			If folders IsNot Nothing Then
				If folders.Length > 0 Then
					For i As Integer = 0 To folders.Length - 1
						Dim folder As DirectoryInfo = folders(i)
						' The key is the full path, which lets lvwFiles_ItemDoubleClick find this
						' node again with GetNodeByKey. Only folders already added to the tree can
						' be found that way.
						Dim newNode As UltraTreeNode = node.Nodes.Add(folder.FullName, folder.Name)
						newNode.Tag = folder

						Dim folderLocation As UltraNavigationBarLocation = location.Locations.Add(folder.FullName, folder.Name)
						folderLocation.Tag = newNode
					Next i
					Return
				End If
			End If
		ElseIf node.Key = "MyComputer" AndAlso node.Nodes.Count = 0 Then
			Dim drives() As String = Me.FileSystemSupport.GetLogicalDrives()

			For i As Integer = 0 To drives.Length - 1
				Dim drive As String = drives(i)
				Dim driveType As DriveType = Me.FileSystemSupport._GetDriveType(drive)

				' Enumerate only drives that have something in the drive
				If driveType <> DriveType.NoRootDirectory Then
					' The drive root is cut to its first two characters, so "C:\" becomes "C:".
					' This is used as the location key, and the display text becomes the drive
					' type's display string followed by "(C:)".
					Dim maskedDrive As String = CStr(If((drive.Length >= 2), drive.Substring(0, 2), drive))

					Dim driveText As String = String.Format("{0} ({1})", Me.FileSystemSupport.GetDisplayString(driveType), maskedDrive)

					Dim bm As Bitmap = Nothing
					Dim newNode As UltraTreeNode = node.Nodes.Add(driveText)
					' The tree node has no key, but its Tag holds the drive root so
					' PopulateListView and later expansions can read it.
					newNode.Tag = New DirectoryInfo(drive)

					Dim folderLocation As UltraNavigationBarLocation = location.Locations.Add(maskedDrive, maskedDrive)
					folderLocation.DisplayText = driveText
					folderLocation.Tag = newNode

					' Drive types without a case here keep the default folder image set on the
					' tree and navigation bar.
					Select Case driveType
						Case DriveType.CDRom
							bm = Me.IconManager.GetBitmap(IconName.CDRom)
						Case DriveType.Fixed
							bm = Me.IconManager.GetBitmap(IconName.LocalDisc)
						Case DriveType.Remote
							bm = Me.IconManager.GetBitmap(IconName.NetworkDrive)
						Case DriveType.Removable
							bm = Me.IconManager.GetBitmap(IconName.RemovableDrive)
					End Select

					If bm IsNot Nothing Then
						newNode.Override.NodeAppearance.Image = bm
						newNode.Override.ExpandedNodeAppearance.Image = bm
						folderLocation.Settings.Appearance.Image = bm
					End If
				End If
			Next i
		End If
	End Sub

	''' <summary>
	''' Groups by the first sub-item column (in column order) that has a sort direction, or by Name
	''' if none is sorted.
	''' </summary>
	Private Sub AssignItemsToGroups()
		' Find the first sorted column
		For columnIndex As Integer = 0 To Me.lvwFiles.SubItemColumns.Count - 1
			Dim column As UltraListViewSubItemColumn = Me.lvwFiles.SubItemColumns(columnIndex)
			If column.Sorting <> Sorting.None Then
				Me.AssignItemsToGroups(column)
				Return
			End If
		Next columnIndex

		Me.AssignItemsToGroups(Me.lvwFiles.MainColumn)

	End Sub

	''' <summary>
	''' Rebuilds all groups from scratch for the given column and assigns every item to one. Date
	''' columns give relative-age buckets, Size gives size buckets, Type and Attributes group by
	''' their text, and Name groups by first letter. The groups are then sorted with
	''' GroupByValueSortComparer.
	''' </summary>
	Private Sub AssignItemsToGroups(ByVal column As UltraListViewColumnBase)
		Me.lvwFiles.Groups.Clear()

		' If groups are not subject to being shown then no need to assign the groups to the items
		If Me.lvwFiles.ShowGroups = False Then
			Return
		End If

		'  Assign the groups
		For itemIndex As Integer = 0 To Me.lvwFiles.Items.Count - 1
			Dim item As UltraListViewItem = Me.lvwFiles.Items(itemIndex)

			Dim columnValue As Object = Nothing
			If TypeOf column Is UltraListViewMainColumn Then
				columnValue = item.Text
			Else
				columnValue = item.SubItems(column.Key).Value
			End If

			Dim groupText As String = String.Empty
			Dim groupTag As Object = Nothing
			' Buckets are checked in order and the first match wins. An item from 3 days ago falls
			' in "In the last week" (tag 2). One from 10 days ago in the current month falls in
			' "Earlier this month". Because the 7-day test comes first, an item from 5 days ago in
			' the previous month still lands in "In the last week".
			If column.DataType Is GetType(DateTime) Then
				Dim dt As DateTime = CDate(columnValue)
				dt = dt.Date

				If dt = DateTime.Today Then
					groupText = "Today"
					groupTag = 0
				ElseIf dt = DateTime.Today.AddDays(-1) Then
					groupText = "Yesterday"
					groupTag = 1
				ElseIf dt > DateTime.Today.AddDays(-7) Then
					groupText = "In the last week"
					groupTag = 2
				ElseIf dt.Month = DateTime.Today.Month AndAlso dt.Year = DateTime.Today.Year Then
					groupText = "Earlier this month"
					groupTag = 3
				ElseIf dt.Year = DateTime.Today.Year Then
					groupText = "Earlier this year"
					groupTag = 4
				ElseIf dt.Year = DateTime.Today.Year - 1 Then
					groupText = "Last year"
					groupTag = 5
				Else
					groupText = "A long time ago"
					groupTag = 6
				End If
			ElseIf column.Key = "Size" Then
				' Sizes are in kilobytes: under 65,536 KB is Tiny, under 131,072 KB is Small,
				' under 1,048,576 KB is Medium, and so on up the chain.
				Dim lengthInKilobytes As Long = IIf(columnValue Is Nothing, 0, columnValue)

				If TypeOf item.Tag Is DirectoryInfo Then
					groupText = "Folders"
					groupTag = 99
				ElseIf lengthInKilobytes = (0) Then
					groupText = "Zero"
					groupTag = CInt(0)
				ElseIf lengthInKilobytes < (64 * 1024) Then
					groupText = "Tiny"
					groupTag = CInt(1)
				ElseIf lengthInKilobytes < (128 * 1024) Then
					groupText = "Small"
					groupTag = CInt(2)
				ElseIf lengthInKilobytes < (1024 * 1024) Then
					groupText = "Medium"
					groupTag = CInt(3)
				ElseIf lengthInKilobytes < (100 * 1024L * 1024L) Then
					groupText = "Large"
					groupTag = CInt(4)
				ElseIf lengthInKilobytes < (1000 * 1024L * 1024L * 1000L) Then
					groupText = "Gigantic"
					groupTag = CInt(5)
				Else
					groupText = "So inconceivably humongous that to even glance at the file sideways causes immediate and irreversible brain damage"
					groupTag = CInt(6)
				End If
			ElseIf column.Key = "Type" Or column.Key = "Attributes" Then
				groupText = CStr(columnValue)
			ElseIf TypeOf column Is UltraListViewMainColumn Then
				' assign the first letter, or a space for no group.
				groupText = CStr(columnValue)
				' Names group by their first character in upper case, so "readme.txt" goes to "R".
				' An empty name gets a single space.
				groupText = CStr(IIf((groupText.Length > 0), groupText.Substring(0, 1), " "))

				groupText = groupText.ToUpper()
			End If

			item.Group = Me.GetGroup(groupText, groupTag)
		Next itemIndex

		' Sort the groups
		Me.lvwFiles.Groups.Sort(New GroupByValueSortComparer())
	End Sub

	''' <summary>
	''' Returns the group with this key, creating it if needed. An empty key becomes a single space,
	''' and a missing tag falls back to the key. The tag is written again on every call, so the last
	''' item assigned to a group decides its tag.
	''' </summary>
	Private Function GetGroup(ByVal key As String, ByVal tagValue As Object) As UltraListViewGroup
		If key Is Nothing OrElse key.Length = 0 Then
			key = " "
		End If
		If tagValue Is Nothing Then
			tagValue = key
		End If

		If Me.lvwFiles.Groups.Exists(key) = False Then
			Me.lvwFiles.Groups.Add(key)
		End If

		Dim retValue As UltraListViewGroup = Me.lvwFiles.Groups(key)
		retValue.Tag = tagValue

		Return retValue
	End Function

	''' <summary>
	''' Picks the folder image size that matches the view: small for Details and List, medium for
	''' Tiles, and large for every other style.
	''' </summary>
	Public Function GetFolderIcon(ByVal view As UltraListViewStyle) As Bitmap
		Dim bm As Bitmap = Nothing
		Select Case view
			Case UltraListViewStyle.Details, UltraListViewStyle.List
				bm = Me.IconManager.GetBitmap(IconName.FolderSmall)
			Case UltraListViewStyle.Tiles
				bm = Me.IconManager.GetBitmap(IconName.FolderMedium)
			Case Else
				bm = Me.IconManager.GetBitmap(IconName.FolderLarge)
		End Select

		Return bm
	End Function

	Private Sub Navigate(ByVal node As UltraTreeNode, ByVal source As NavigateSource)
		Me.Navigate(node, source, True)
	End Sub
	''' <summary>
	''' Central navigation routine for all three navigators. The selection events of the toolbar,
	''' navigation bar and tree are switched off first, so that updating one control from here does
	''' not call Navigate again. With selectNode False, only the node's children are filled, which
	''' is what the navigation bar needs while it builds its dropdown of locations.
	''' </summary>
	Private Sub Navigate(ByVal node As UltraTreeNode, ByVal source As NavigateSource, ByVal selectNode As Boolean)
		' Disable events from firing before navigating
		Me.UltraToolbarsManager1.EventManager.SetEnabled(ToolbarEventIds.AfterNavigation, False)
		Me.unbFolders.EventManager.Disable(UltraWinNavigationBar.UltraNavigationBarEventIds.SelectedLocationChanged)
		Me.tvwFolders.EventManager.SetEnabled(TreeEventIds.AfterSelect, False)

		Try
			' Enumerate subfolders
			Me.PopulateChildFolders(node)

			If Not selectNode Then
				Return
			End If

			' Display files and subfolders in listview control
			Me.PopulateListView(node)

			' A tree click has already selected the node, so only navigations from the other two
			' sources select it and scroll it into view.
			If source <> NavigateSource.Tree Then
				node.BringIntoView()
				node.Selected = True
			End If

			' Navigate the NavigationToolbar
			If source <> NavigateSource.NavigationToolbar Then
				If Me.UltraToolbarsManager1.NavigationToolbar.CurrentItem Is Nothing Then
					Me.UltraToolbarsManager1.NavigationToolbar.NavigateTo(node.Text, node)
				Else
					' A history entry is only added when the text differs from the current one, so
					' repeated navigations to the same folder do not stack up in back/forward
					' history.
					If Me.UltraToolbarsManager1.NavigationToolbar.CurrentItem.Text <> node.Text Then
						Me.UltraToolbarsManager1.NavigationToolbar.NavigateTo(node.Text, node)
					End If
				End If
			End If

			If source <> NavigateSource.NavigationBar Then
				' Use FullPath to prevent unnecessary expanding
				Me.unbFolders.NavigateTo(node.FullPath, True)
			End If
		Finally
			' The events are switched back on in Finally, even after the early return for
			' selectNode False or an exception. Otherwise the controls would stop responding to
			' selection.
			Me.UltraToolbarsManager1.EventManager.SetEnabled(ToolbarEventIds.AfterNavigation, True)
			Me.unbFolders.EventManager.Enable(UltraWinNavigationBar.UltraNavigationBarEventIds.SelectedLocationChanged)
			Me.tvwFolders.EventManager.SetEnabled(TreeEventIds.AfterSelect, True)
		End Try
	End Sub

	''' <summary>
	''' Loads the style library, then warns the user when renaming or deleting real files is
	''' allowed. Answering No closes the form before InitializeUI runs.
	''' </summary>
	Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim s As New GetStyleLibrary 'Needed to load specific Style Library
		StyleManager.Load(s.GetIsl())

		If ALLOW_FILE_RENAME Or ALLOW_FILE_DELETE Then
			Dim warningMessage As String = My.Resources.WarningLine1
			warningMessage += System.Environment.NewLine
			warningMessage += System.Environment.NewLine
			If ALLOW_FILE_RENAME Then
				warningMessage = warningMessage & "ALLOW_FILE_RENAME" & System.Environment.NewLine
			End If
			If ALLOW_FILE_DELETE Then
				warningMessage = warningMessage & "ALLOW_FILE_DELETE" & System.Environment.NewLine
			End If

			warningMessage += System.Environment.NewLine
			warningMessage += My.Resources.WarningLine2
			warningMessage += System.Environment.NewLine
			warningMessage += System.Environment.NewLine
			warningMessage += My.Resources.WarningLine3

			If MessageBox.Show(warningMessage, My.Resources.WarningTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
				Me.Close()
				Return
			End If
		End If

		' So that the initial selected element is still selected upon initialization, do not 
		' reinitialize the selected element here.
		Me.InitializeUI()
	End Sub

	''' <summary>
	''' Fills children just before a node opens, so the tree only reads folders the user actually
	''' expands.
	''' </summary>
	Private Sub tvwFolders_BeforeExpand(ByVal sender As Object, ByVal e As CancelableNodeEventArgs) Handles tvwFolders.BeforeExpand
		Me.PopulateChildFolders(e.TreeNode)
	End Sub

	Private Sub tvwFolders_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles tvwFolders.MouseUp
		Dim tree As UltraTree = CType(sender, UltraTree)

		Dim p As New Point(e.X, e.Y)

		Dim node As UltraTreeNode = tree.GetNodeFromPoint(p)

		If node Is Nothing Then
			Return
		End If

		' A click on a node's text or image expands it. A click on the expansion indicator is
		' skipped, because the tree toggles that by itself and expanding here too would fight it.
		If Not node.Expanded AndAlso Not (TypeOf tree.UIElement.ElementFromPoint(p) Is ExpansionIndicatorUIElement) Then
			node.Expanded = True
		End If
	End Sub

	Private Sub tvwFolders_AfterSelect(ByVal sender As Object, ByVal e As SelectEventArgs) Handles tvwFolders.AfterSelect
		' Navigation only happens when exactly one node is newly selected.
		Dim node As UltraTreeNode = If((e.NewSelections.Count = 1), e.NewSelections(0), Nothing)

		If node IsNot Nothing Then
			Navigate(node, NavigateSource.Tree)
		End If
	End Sub

	''' <summary>
	''' Dispatches a context-menu click on the type of its Tag, as set in
	''' PopulateListViewContextMenu. The cases are a view style, auto-fit, show-groups, a column
	''' (sorting in the submenu, visibility in the header menu), and a list item (delete or rename).
	''' </summary>
	Private Sub menuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim menuItem As IGMenuItem = CType(sender, IGMenuItem)

		If menuItem Is Nothing Then
			Return
		End If

		If TypeOf menuItem.Tag Is UltraListViewStyle Then
			' The view style was selected
			menuItem.Checked = True

			Dim view As UltraListViewStyle = CType(menuItem.Tag, UltraListViewStyle)
			Me.lvwFiles.View = view
		ElseIf TypeOf menuItem.Tag Is AutoFitColumns Then
			' The menu item for AutoFitColumn was selected
			menuItem.Checked = Not menuItem.Checked

			' For Details view, AutoFitColumns property allows the developer to specify if the
			' Control should auto size its columns when List contents change/when control is resized.
			Me.lvwFiles.ViewSettingsDetails.AutoFitColumns = IIf(menuItem.Checked, AutoFitColumns.ResizeAllColumns, AutoFitColumns.None)
		ElseIf TypeOf menuItem.Tag Is String AndAlso menuItem.Tag = "ShowGroups" Then
			Me.lvwFiles.ShowGroups = Not Me.lvwFiles.ShowGroups
			Me.AssignItemsToGroups()
		ElseIf TypeOf menuItem.Tag Is UltraListViewColumnBase Then
			' A sort option was selected
			' Or column visibility was changed
			If menuItem.Parent IsNot Me.contextMenu1 Then
				Dim parent As IGMenuItem = CType(menuItem.Parent, IGMenuItem)
				If TypeOf parent.Tag Is String AndAlso parent.Tag = "ArrangeIconsBy" Then
					' Toggle Ascending/Descending sort order 
					Dim column As UltraListViewColumnBase = CType(menuItem.Tag, UltraListViewColumnBase)
					' Descending becomes Ascending, and anything else becomes Descending, so the
					' first click on an unsorted column sorts it descending. Groups are then
					' rebuilt for that column.
					column.Sorting = IIf(column.Sorting = Sorting.Descending, Sorting.Ascending, Sorting.Descending)
					Me.AssignItemsToGroups(column)
				End If
			Else
				Dim subItemColumn As UltraListViewSubItemColumn = CType(menuItem.Tag, UltraListViewSubItemColumn)
				If subItemColumn IsNot Nothing Then
					subItemColumn.VisibleInDetailsView = IIf(subItemColumn.VisibleInDetailsView = DefaultableBoolean.False, DefaultableBoolean.True, DefaultableBoolean.False)
					' We don't want to show columns in other listview controls, so set the VisibleInToolTip, and VisibleInTiles to False
					subItemColumn.VisibleInTilesView = subItemColumn.VisibleInDetailsView
					subItemColumn.VisibleInToolTip = subItemColumn.VisibleInDetailsView
				End If
			End If
		ElseIf TypeOf menuItem.Tag Is UltraListViewItem Then
			' Rename or delete the item
			Dim currentItem As UltraListViewItem = CType(menuItem.Tag, UltraListViewItem)
			' Delete and Rename are told apart by comparing the menu text with the resource
			' strings.
			If menuItem.Text = My.Resources.Delete Then
				' Delete the item
				If MessageBox.Show(My.Resources.DeleteMessage, My.Resources.WarningTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
					Dim selectedItems As UltraListViewSelectedItemsCollection = Me.lvwFiles.SelectedItems
					Dim isCurrentSelected As Boolean = currentItem.IsSelected

					' Selected items are walked from last to first, so removing one does not shift
					' the positions of those still to be visited.
					For itemIndex As Integer = selectedItems.Count - 1 To 0 Step -1
						Dim listViewItem As UltraListViewItem = selectedItems(itemIndex)

						If CBool(Me.FileSystemSupport.DeleteFileSystemObject(listViewItem)) Then
							Me.lvwFiles.Items.Remove(listViewItem)
						End If
					Next itemIndex

					' A right-clicked item that was not part of the selection is deleted on its
					' own after the selection.
					If Not isCurrentSelected AndAlso CBool(Me.FileSystemSupport.DeleteFileSystemObject(currentItem)) Then
						Me.lvwFiles.Items.Remove(currentItem)
					End If
				End If
			ElseIf menuItem.Text = My.Resources.Rename Then
				currentItem.BeginEdit()
			End If
		End If
	End Sub

	''' <summary>
	''' Only right-clicks build a menu. An item under the cursor wins first. Otherwise the UI
	''' element chain is walked upward looking for a column header. If neither is found, the
	''' view-style menu is built.
	''' </summary>
	Private Sub lvwFiles_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwFiles.MouseDown
		If e.Button <> MouseButtons.Right Then
			Return
		End If

		Dim p As Point = New Point(e.X, e.Y)

		Dim listView As UltraListView = CType(sender, UltraListView)

		Dim item As UltraListViewItem = listView.ItemFromPoint(p, True)

		If item IsNot Nothing Then
			' An item was clicked with the right mouse button
			Me.PopulateListViewContextMenu(item)

			Return
		End If

		Dim element As UIElement = listView.UIElement.ElementFromPoint(p)

		While element IsNot Nothing
			If TypeOf element Is UltraListViewColumnHeaderUIElement Then
				Dim columnHeaderUI As UltraListViewColumnHeaderUIElement = CType(element, UltraListViewColumnHeaderUIElement)
				If columnHeaderUI IsNot Nothing Then
					Dim column As UltraListViewColumnBase = columnHeaderUI.Column
					Me.PopulateListViewContextMenu(column)

					Return
				End If
			End If
			element = element.Parent
		End While

		Me.PopulateListViewContextMenu(listView.View)
	End Sub

	Private Sub lvwFiles_ViewChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvwFiles.ViewChanged
		Dim listView As UltraListView = CType(sender, UltraListView)
		' The folder image size depends on the view, and item icons are cached per size, so the
		' list is refilled to pick up the right images.
		listView.ItemSettings.DefaultImage = Me.GetFolderIcon(listView.View)
		Me.PopulateListView(Me.tvwFolders.ActiveNode)
	End Sub

	Private Sub lvwFiles_ItemDoubleClick(ByVal sender As Object, ByVal e As ItemDoubleClickEventArgs) Handles lvwFiles.ItemDoubleClick
		If TypeOf e.Item.Tag Is DirectoryInfo Then
			Dim folder As DirectoryInfo = CType(e.Item.Tag, DirectoryInfo)
			If folder IsNot Nothing Then
				' Folders are found by their full-path key, so double-clicking a folder that has
				' no tree node yet does nothing.
				Dim newNode As UltraTreeNode = Me.tvwFolders.GetNodeByKey(folder.FullName)
				If newNode IsNot Nothing Then
					Me.tvwFolders.ActiveNode = newNode
					newNode.Selected = True
					Me.PopulateChildFolders(newNode)
				End If
			End If
		End If
	End Sub

	Private Sub lvwFiles_ItemEnteringEditMode(ByVal sender As Object, ByVal e As ItemEnteringEditModeEventArgs) Handles lvwFiles.ItemEnteringEditMode
		' Hold onto the old value
		Me.beforeEditText = e.Item.Text
	End Sub

	''' <summary>
	''' Checks the new name before renaming. If the name changed and a file or folder with that name
	''' already exists in the same parent, an error is shown and the edit is cancelled. Otherwise
	''' the edit is applied only if RenameFileSystemObject reports success. For example, renaming
	''' "a.txt" to "b.txt" next to an existing "b.txt" is refused.
	''' </summary>
	Private Sub lvwFiles_ItemExitingEditMode(ByVal sender As Object, ByVal e As ItemExitingEditModeEventArgs) Handles lvwFiles.ItemExitingEditMode
		If e.ApplyChanges Then
			Dim folder As DirectoryInfo = TryCast(e.Item.Tag, DirectoryInfo)
			Dim file As FileInfo = TryCast(e.Item.Tag, FileInfo)
			Dim isFound As Boolean = False

			If file IsNot Nothing Then
				If Me.beforeEditText <> e.Editor.CurrentEditText Then
					isFound = System.IO.File.Exists(String.Format("{0}\{1}", file.DirectoryName, e.Editor.CurrentEditText))
				End If
			End If

			If folder IsNot Nothing Then
				If Me.beforeEditText <> e.Editor.CurrentEditText Then
					isFound = System.IO.Directory.Exists(String.Format("{0}\{1}", folder.Parent.FullName, e.Editor.CurrentEditText))
				End If
			End If

			If isFound Then
				MessageBox.Show(String.Format(My.Resources.CannotRenameMessage, e.Editor.CurrentEditText), My.Resources.CannotRenameTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

				' Set cancel to True
				e.Cancel = True
			ElseIf folder IsNot Nothing OrElse file IsNot Nothing Then
				e.ApplyChanges = CBool(Me.FileSystemSupport.RenameFileSystemObject(e.Item, e.Editor.CurrentEditText))
			End If
		End If
	End Sub

	''' <summary>
	''' Builds tooltips for folder items from their contents. Folders that cannot be read get no
	''' tooltip.
	''' </summary>
	Private Sub lvwFiles_ToolTipDisplaying(ByVal sender As Object, ByVal e As ToolTipDisplayingEventArgs) Handles lvwFiles.ToolTipDisplaying
		If e.IsToolTipForSubItem = False Then
			Dim item As UltraListViewItem = e.Item

			Dim folder As DirectoryInfo = Nothing
			If TypeOf item.Tag Is DirectoryInfo Then
				folder = CType(item.Tag, DirectoryInfo)
			End If

			If folder IsNot Nothing Then
				Dim sb As New StringBuilder()

				Dim subFolders As DirectoryInfo() = Nothing
				Dim files As FileInfo() = Nothing
				Try
					subFolders = folder.GetDirectories()
					files = folder.GetFiles()
				Catch ex As Exception
				End Try

				' If subFolders or files could not be read, then the directory is inaccessible
				If subFolders Is Nothing Or files Is Nothing Then
					e.Cancel = True
					Return
				End If

				Dim max As Integer = 0

				' If the folder has neither files nor folders, say that it is empty
				If subFolders.Length = 0 AndAlso files.Length = 0 Then
					sb.Append(My.Resources.FolderIsEmpty)
				ElseIf subFolders.Length > 0 Then
					sb.Append(folder.Name)
					sb.Append(System.Environment.NewLine)
					sb.Append(My.Resources.Folders)
					sb.Append(System.Environment.NewLine)
					' Up to six names are listed, indices 0 to 5, with "..." when more exist. With
					' 10 subfolders, six are shown and then "..."; with 3, all three are shown.
					' Subfolders take priority, and files are listed only when there are no
					' subfolders.
					max = Math.Min(5, subFolders.Length - 1)

					For i As Integer = 0 To max
						sb.Append(subFolders(i).Name)
						If i < max Then
							sb.Append(", ")
						End If
					Next i

					If max < (subFolders.Length - 1) Then
						sb.Append("...")
					End If
				ElseIf files.Length > 0 Then
					sb.Append(folder.Name)
					sb.Append(System.Environment.NewLine)
					sb.Append(My.Resources.Files)
					sb.Append(System.Environment.NewLine)
					max = Math.Min(5, files.Length - 1)

					For i As Integer = 0 To max
						sb.Append(files(i).Name)
						If i < max Then
							sb.Append(", ")
						End If
					Next i

					If max < (files.Length - 1) Then
						sb.Append("...")
					End If
				End If

				e.ToolTipText = sb.ToString()
			End If
		End If
	End Sub

	''' <summary>
	''' Back/forward entries carry their tree node in Tag, as stored by Navigate's NavigateTo calls.
	''' </summary>
	Private Sub UltraToolbarsManager1_AfterNavigation(ByVal sender As Object, ByVal e As AfterNavigationEventArgs) Handles UltraToolbarsManager1.AfterNavigation
		Dim node As UltraTreeNode = CType(e.CurrentItem.Tag, UltraTreeNode)
		Me.Navigate(node, NavigateSource.NavigationToolbar)
	End Sub

	Private Sub unbFolders_SelectedLocationChanged(ByVal sender As Object, ByVal e As UltraWinNavigationBar.SelectedLocationChangedEventArgs) Handles unbFolders.SelectedLocationChanged
		Dim node As UltraTreeNode = CType(e.SelectedLocation.Tag, UltraTreeNode)
		Me.Navigate(node, NavigateSource.NavigationBar)
	End Sub

	''' <summary>
	''' Runs when the navigation bar needs a location's children. Only the children are filled,
	''' without changing the selection or the list.
	''' </summary>
	Private Sub unbFolders_InitializeLocations(ByVal sender As Object, ByVal e As UltraWinNavigationBar.InitializeLocationsEventArgs) Handles unbFolders.InitializeLocations
		Dim node As UltraTreeNode = CType(e.ParentLocation.Tag, UltraTreeNode)
		Me.Navigate(node, NavigateSource.NavigationBar, False)
	End Sub

	Private Sub unbFolders_ActionButtonClicked(ByVal sender As Object, ByVal e As UltraWinNavigationBar.ActionButtonEventArgs) Handles unbFolders.ActionButtonClicked
		' The navigation bar's Refresh action button, added in InitializeUI, triggers this.
		Me.unbFolders.Refresh()
	End Sub

#End Region ' Methods - private

#Region "Constructor"

	Public Sub New()
		'
		' The InitializeComponent() call is required for Windows Forms designer support.
		'
		Me.InitializeComponent()
	End Sub

#End Region ' Constructor

#Region "Methods - public"

	''' <summary>
	''' Windows Forms needs a single-threaded apartment for its UI thread. The application runs on
	''' the project's default instance of this form.
	''' </summary>
	<STAThread()> _
	Public Shared Sub Main()
		Application.Run(My.Forms.frmMain)
	End Sub

#End Region ' Methods - public

End Class
#End Region ' frmMain
