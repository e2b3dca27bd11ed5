Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling

#Region "<TouchEnabledListViewAndTree.VB: TouchForm Form-Level Comments>"
'
' This sample demonstrates touch-enabled Trees and ListViews.
' With the default Metro AppStyle in Infragistics, you'll have an elegant Metro look to your Windows Forms application.
'
#End Region 'TouchEnabledListViewAndTree.VB: TouchForm Form-Level Comments

''' <summary>
''' Demo form for touch-enabled list and tree controls; each combo's item order decides which style
''' value its handler applies.
''' </summary>
Public Class TouchForm

#Region "TouchForm Private variables"

    ' Private variables
    Private _imageList1 As ImageList

    ''' <summary>
    ''' ExecutablePath includes the file name, so the first ".." drops it. Example:
    ''' C:\s\p\bin\Debug\app.exe resolves to C:\s\p\Images\.
    ''' </summary>
    Private ReadOnly _imagePath As String = Path.GetFullPath(Application.ExecutablePath & "/../../../../Images/")
    Private Const ImageSuffix As String = ".png"
#End Region 'TouchForm Private variables

#Region "TouchForm Initialization related to SampleControls"


    Private Sub TouchForm_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        ' This method calls an Infragistics App style.  Refer to the Metro Sample for how to properly change styles.
        Dim style As New GetStyleLibraryMetro()
        StyleManager.Load(style.GetIsl())


        PopulateWinListView()

        Me.UltraTree1.DataSource = New Library().Categories

        ' Setting SelectedIndex raises ValueChanged, which applies the style. Index 4 picks
        ' FreeForm here, Standard on the next line, and Icons (index 1) for the list.
        Me.UltraComboEditor_UltraTreeViewStyle.SelectedIndex = 4
        Me.UltraComboEditor_UltraTreeNodeStyle.SelectedIndex = 4
        Me.UltraComboEditor_UltraListViewStyle.SelectedIndex = 1
    End Sub
#End Region 'TouchForm Initialization related to SampleControls

#Region "TouchForm Button to toggle touch on and off"

    Private Sub btnEnableTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableTouch.Click
        ' The button text names the action the next click will take.
        Me.UltraTouchProvider1.Enabled = Not UltraTouchProvider1.Enabled
        Me.btnEnableTouch.Text = If(Me.UltraTouchProvider1.Enabled, My.Resources.Button_Disable_Touch, My.Resources.Button_Enable_Touch)
    End Sub

#End Region 'TouchForm Button to toggle touch on and off

#Region "TouchForm Triggering style / EnableCheckBoxes for ListView"

    ' Event called when an item is selected from the combo editor that sets the ViewStyle of the WinListView
    Private Sub UltraComboEditor_UltraListViewStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraComboEditor_UltraListViewStyle.ValueChanged
        Dim combo As UltraWinEditors.UltraComboEditor = Me.UltraComboEditor_UltraListViewStyle
        ' ValueChanged can fire with nothing selected. SelectedIndex is then -1, which matches no
        ' style.
        If combo IsNot Nothing AndAlso combo.SelectedItem IsNot Nothing Then
            ' The position in the combo is cast straight to the enum, so the items must stay in
            ' the enum's numeric order. Reordering them changes which view is applied.
            Me.UltraListView1.View = CType(combo.SelectedIndex, UltraWinListView.UltraListViewStyle)
        End If
    End Sub

    ' Event called when the UltraCheckEditor_EnableCheckboxes checkbox in the SampleControl area is checked/unchecked
    Private Sub UltraCheckEditor_EnableCheckboxes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraCheckEditor_EnableCheckboxes.CheckedChanged
        ' Only the Details and List views get checkboxes; Icons, Tiles and Thumbnails are left as
        ' they are.
        If Me.UltraCheckEditor_EnableCheckboxes.Checked Then
            Me.UltraListView1.ViewSettingsDetails.CheckBoxStyle = UltraWinListView.CheckBoxStyle.CheckBox
            Me.UltraListView1.ViewSettingsList.CheckBoxStyle = UltraWinListView.CheckBoxStyle.CheckBox
        Else
            Me.UltraListView1.ViewSettingsDetails.CheckBoxStyle = UltraWinListView.CheckBoxStyle.None
            Me.UltraListView1.ViewSettingsList.CheckBoxStyle = UltraWinListView.CheckBoxStyle.None
        End If
    End Sub

#End Region 'TouchForm Triggering style / EnableCheckBoxes for ListView

#Region "TouchForm Triggering style and node style for UltraTree"

    ' Event called when an item is selected from the combo editor that sets the UltraTreeView ViewStyle
    Private Sub UltraComboEditor_UltraTreeViewStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraComboEditor_UltraTreeViewStyle.ValueChanged
        Dim combo As UltraWinEditors.UltraComboEditor = Me.UltraComboEditor_UltraTreeViewStyle
        If combo IsNot Nothing AndAlso combo.SelectedItem IsNot Nothing Then
            ' Same rule as the list view: item position is the enum value.
            Me.UltraTree1.ViewStyle = CType(combo.SelectedIndex, UltraWinTree.ViewStyle)
        End If
    End Sub

    ' Event called when an item is selected from the combo editor that sets the UltraTreeNode NodeStyle
    Private Sub UltraComboEditor_UltraTreeNodeStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraComboEditor_UltraTreeNodeStyle.ValueChanged
        Dim combo As UltraWinEditors.UltraComboEditor = Me.UltraComboEditor_UltraTreeNodeStyle
        If combo IsNot Nothing AndAlso combo.SelectedItem IsNot Nothing Then
            ' Item position is the NodeStyle value, so keep the designer order.
            Me.UltraTree1.Override.NodeStyle = CType(combo.SelectedIndex, UltraWinTree.NodeStyle)
        End If
    End Sub
#End Region 'TouchForm Triggering style and node style for UltraTree

#Region "TouchForm UltraListView1 contents"

    ''' <summary>
    ''' Builds the columns, then adds one item per folder and then per file at the root of C:\.
    ''' Folders are added first, so they come first in insertion order.
    ''' </summary>
    Public Sub PopulateWinListView()

        ' SubItem Columns
        Dim fileTypeColumn As UltraWinListView.UltraListViewSubItemColumn = Me.UltraListView1.SubItemColumns.Add(My.Resources.UltraListView_FileType)
        Dim dateModifiedColumn As UltraWinListView.UltraListViewSubItemColumn = Me.UltraListView1.SubItemColumns.Add(My.Resources.UltraListView_DateModified)

        fileTypeColumn.DataType = GetType([String])
        ' The column key stays as the resource value passed to Add; only the header text changes
        ' here.
        fileTypeColumn.Text = My.Resources.UltraListView_Type

        dateModifiedColumn.DataType = GetType(Date)
        dateModifiedColumn.Text = My.Resources.UltraListView_DateModified

        Dim dateFormat As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Dim timeFormat As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern
        ' For example, "M/d/yyyy" and "h:mm tt" give "M/d/yyyy h:mm tt".
        dateModifiedColumn.Format = String.Format("{0} {1}", dateFormat, timeFormat)

        Me.UltraListView1.MainColumn.DataType = GetType([String])
        Me.UltraListView1.MainColumn.Text = My.Resources.UltraListView_Name

        ' Configure the appearances so we can set the images on the items in the
        ' list.
        ' For items that represent folders, just use the same standard folder image
        '
        Dim folderAppearance As Infragistics.Win.Appearance = Me.UltraListView1.Appearances.Add(My.Resources.UltraListView_Folder)
        If folderAppearance IsNot Nothing Then
            ' If Folder.png is missing, the Bitmap constructor throws and Load stops before the
            ' list and tree are filled.
            folderAppearance.Image = New Bitmap(_imagePath & "Folder.png")
        End If

        '
        ' For items that represent files we add the icon of the file to the ImageList
        ' and assign it to the appearance of the item
        '
        ' The root of the drive the program runs from (C:\ when it runs from C:).
        Dim dirInfo As New DirectoryInfo(Path.GetPathRoot(Application.ExecutablePath))
        Dim dirs As DirectoryInfo() = dirInfo.GetDirectories()
        Dim files As FileInfo() = dirInfo.GetFiles()
        Dim dir As DirectoryInfo
        Dim file As FileInfo

        Dim item As UltraWinListView.UltraListViewItem

        For dirNum As Integer = 0 To dirs.Length - 1
            dir = dirs(dirNum)

            ' FullName is the key and is unique within one directory, so keys do not collide.
            item = Me.UltraListView1.Items.Add(dir.FullName, dir.Name)

            ' The "FileType" and "DateModified" keys must equal the resource strings used as keys
            ' when the columns were added.
            item.SubItems("FileType").Value = My.Resources.UltraListView_File_Folder
            item.SubItems("DateModified").Value = dir.LastWriteTime

            ' Assign the appearance that represents the standard folder icon
            item.Appearance = Me.UltraListView1.Appearances(My.Resources.UltraListView_Folder)

        Next dirNum

        For fileNum As Integer = 0 To files.Length - 1
            file = files(fileNum)

            item = Me.UltraListView1.Items.Add(file.FullName, file.Name)

            item.SubItems("FileType").Value = My.Resources.UltraListView_File
            item.SubItems("DateModified").Value = file.LastWriteTime

            ' Add the icon only if it does not exist
            If Not _imageList1.Images.ContainsKey(file.Extension) Then
                ' Extract the icon from the specified file
                Dim icon As Icon = System.Drawing.Icon.ExtractAssociatedIcon(file.FullName)

                ' With no icon, nothing is stored under the extension and the lookup below returns
                ' Nothing, so the item gets no image.
                If icon IsNot Nothing Then
                    ' Add the icon to the ImageList, using the extension as the key
                    _imageList1.Images.Add(file.Extension, icon)
                    icon.Dispose()
                End If
            End If

            ' Set the maximum size for the images
            _imageList1.ImageSize = New Size(256, 256)

            ' Set the image of the item's appearance
            item.Appearance.Image = _imageList1.Images(file.Extension)

        Next fileNum

        UltraListView1.EndUpdate()
    End Sub
#End Region 'TouchForm UltraListView1 contents

#Region "TouchForm Constructor"

    ''' <summary>
    ''' The image list must exist before Load runs, because PopulateWinListView adds file icons to
    ''' it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the windows form designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _imageList1 = New ImageList()

    End Sub 'New

#End Region 'TouchForm Constructor

End Class
