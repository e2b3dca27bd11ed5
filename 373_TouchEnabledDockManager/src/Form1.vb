Imports System.IO
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinDock

Namespace TouchEnabledDockManager
Public Class Form1

    Private _imageList1 As ImageList ' Required for UltraListView icons.
    ''' <summary>
    ''' The path starts from the executable file itself, so the first ".." only strips the exe name.
    ''' For C:\a\b\bin\Debug\App.exe the result is C:\a\Images\.
    ''' </summary>
    Private ReadOnly _imagePath As String = Path.GetFullPath(Application.ExecutablePath + "/../../../../Images/")

    Private Const ImageSuffix As String = ".png"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim _loader As New GetStyleLibraryMetro
        StyleManager.Load(_loader.GetIsl)

        PopulateWinListView()

        AddMultiplePanes()

        '
        ' Create three MdiForms
        '
        Dim _MdiForm As New MdiForm() With {.MdiParent = Me, .Text = My.Resources.Mdi_Form_1, .Line1 = My.Resources.Mdi_Form_1}
        _MdiForm.Show()

        _MdiForm = New MdiForm() With {.MdiParent = Me, .Text = My.Resources.Mdi_Form_2, .Line1 = My.Resources.Mdi_Form_2}
        _MdiForm.Show()

        _MdiForm = New MdiForm() With {.MdiParent = Me, .Text = My.Resources.Mdi_Form_3, .Line1 = My.Resources.Mdi_Form_3}
        _MdiForm.Show()

    End Sub

    Private Sub btnEnableTouch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnableTouch.Click
        UltraTouchProvider1.Enabled = Not UltraTouchProvider1.Enabled

        ' The caption names the action the next click will take, not the current state.
        btnEnableTouch.Text = If(UltraTouchProvider1.Enabled, My.Resources.Button_Disable_Touch, My.Resources.Button_Enable_Touch)
    End Sub

    Public Sub PopulateWinListView()
        ' Initialize UltraListView.

        _imageList1 = New ImageList()

        UltraListView1.BeginUpdate() ' A BeginUpdate() must always be followed by an
        ' EndUpdate(). The purpose is to block the UltraListView
        ' from updating every time an object is added and then
        ' painting later once all items have been added.

        '
        ' Add some columns.
        '
        Dim uCol As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn
        Dim uDateModifiedCol As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn
        Dim uAppearance As Infragistics.Win.Appearance

        uCol = UltraListView1.SubItemColumns.Add(My.Resources.UltraListView_FileType)
        uDateModifiedCol = UltraListView1.SubItemColumns.Add(My.Resources.UltraListView_DateModified)
        uCol.DataType = GetType(String)
        uCol.Text = My.Resources.UltraListView_Type
        uDateModifiedCol.DataType = GetType(DateTime)
        uDateModifiedCol.Text = My.Resources.UltraListView_DateModified

        ' Add a format.
        Dim shortDatePattern As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Dim shortTimePattern As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern
        uDateModifiedCol.Format = String.Format("{0} {1}", shortDatePattern, shortTimePattern)

        ' Add a main column. Note that this line of code exists just for clarity.
        ' The UltraListView control automatically has a main column.
        UltraListView1.MainColumn.DataType = GetType(String)
        UltraListView1.MainColumn.Text = My.Resources.UltraListView_Name

        ' Add an Appearance to view folders with, and to distinguish these from
        ' the images of the files. Set the Image property of the Appearance to the
        ' file icon.
        uAppearance = UltraListView1.Appearances.Add(My.Resources.UltraListView_Folder)

        If uAppearance IsNot Nothing Then
            ' New Bitmap throws if the file is not at this path, which stops the rest of the form
            ' load.
            uAppearance.Image = New Bitmap(_imagePath & "Folder" & ImageSuffix)
        End If

        ' The root of the drive the program runs from (C: when it runs from C:).
        Dim dirInfo As DirectoryInfo = New DirectoryInfo(Path.GetPathRoot(Application.ExecutablePath))
        Dim uItem As Infragistics.Win.UltraWinListView.UltraListViewItem
        Dim IconForFile As Icon

        ' To loop through subdirectories
        ' and files in the directory.
        Dim DirList As DirectoryInfo() = dirInfo.GetDirectories()
        Dim FileList As FileInfo() = dirInfo.GetFiles()

        Dim Dir As DirectoryInfo
        For Each Dir In DirList
            uItem = UltraListView1.Items.Add(Dir.FullName, Dir.Name)
            ' The sub-item is looked up by the literal key "FileType", so the column key resource
            ' used when adding the column must hold that same text.
            uItem.SubItems.Item("FileType").Value = My.Resources.UltraListView_File_Folder
            ' This takes the Appearance added above under the same resource key, so every folder
            ' shares one folder image.
            uItem.Appearance = UltraListView1.Appearances.Item(My.Resources.UltraListView_Folder)

        Next

        ' Add each file, with its associated icon,
        ' to the UltraListView.
        Dim File As FileInfo
        For Each File In FileList
            uItem = UltraListView1.Items.Add(File.FullName, File.Name)
            uItem.SubItems.Item("FileType").Value = My.Resources.UltraListView_File

            ' Check if the ImageList already contains an icon
            ' with this file extension.
            If Not _imageList1.Images.ContainsKey(File.Extension) Then
                ' Get the icon.
                IconForFile = Icon.ExtractAssociatedIcon(File.FullName)

                ' When no icon comes back, nothing is cached under this extension and the item
                ' gets no image.
                If IconForFile IsNot Nothing Then
                    ' Add that icon to the ImageList.
                    _imageList1.Images.Add(File.Extension, IconForFile)
                    IconForFile.Dispose()
                End If
            End If
            _imageList1.ImageSize = New Size(256, 256)

            ' Assign the appropriate icon to the
            ' current file.
            uItem.Appearance.Image = _imageList1.Images(File.Extension)

        Next

        UltraListView1.EndUpdate() ' This causes the UltraListView to update itself with the
        ' information added since the BeginUpdate() call.

    End Sub

    Public Sub AddMultiplePanes()
        '******************************************************************
        '* Add some DockableControl panes and add them to a group. Dock    *
        '* the group in a dock area.                                       *
        '******************************************************************

        ' Add a ContainerControl to dock into the area.
        Dim _dockableGroupPane As New Infragistics.Win.UltraWinDock.DockableGroupPane
        Dim _dockAreaPane As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
        ' TabGroup shows the three panes as tabs that share one area instead of stacking them.
        _dockableGroupPane.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup ' If you want to tab

        ' A height of 0 leaves the height unconstrained, so only the 250 pixel width is enforced.
        Dim treeDockPane As New DockableControlPane() With {.MinimumSize = New Size(250, 0), .Text = My.Resources.DockPane_Tree}
        Dim listViewDockPane As New DockableControlPane() With {.MinimumSize = New Size(250, 0), .Text = My.Resources.DockPane_ListView}
        Dim panelDockPane As New DockableControlPane() With {.MinimumSize = New Size(250, 0), .Text = My.Resources.DockPane_Button}

        treeDockPane.Control = UltraTree1
        listViewDockPane.Control = UltraListView1
        panelDockPane.Control = UltraPanel1

        _dockableGroupPane.Panes.Add(treeDockPane)
        _dockableGroupPane.Panes.Add(listViewDockPane)
        _dockableGroupPane.Panes.Add(panelDockPane)

        _dockAreaPane.Panes.Add(_dockableGroupPane)

        Me.UltraDockManager1.DockAreas.Add(_dockAreaPane)

        ' Set the size of the container the ContainerControl just docked into.
        UltraDockManager1.PaneFromControl(UltraTree1).DockAreaPane.Size = New System.Drawing.Size(250, 0)

    End Sub

End Class
End Namespace
