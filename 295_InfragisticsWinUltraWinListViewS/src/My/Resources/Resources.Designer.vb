Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Infragistics.Win.UltraWinListView.Samples.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Arrange Icons By.
        '''</summary>
        Friend ReadOnly Property ArrangeIconsBy() As String
            Get
                Return ResourceManager.GetString("ArrangeIconsBy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Attributes.
        '''</summary>
        Friend ReadOnly Property Attributes() As String
            Get
                Return ResourceManager.GetString("Attributes", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Auto Fit Columns.
        '''</summary>
        Friend ReadOnly Property AutoFitColumns() As String
            Get
                Return ResourceManager.GetString("AutoFitColumns", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The file name cannot be empty and it cannot contain any of the following characters: \ / : * ? &quot; |&lt;&gt;.
        '''</summary>
        Friend ReadOnly Property CannotRenameMessage() As String
            Get
                Return ResourceManager.GetString("CannotRenameMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The filename is not valid.
        '''</summary>
        Friend ReadOnly Property CannotRenameTitle() As String
            Get
                Return ResourceManager.GetString("CannotRenameTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Compact Disc.
        '''</summary>
        Friend ReadOnly Property CompactDisc() As String
            Get
                Return ResourceManager.GetString("CompactDisc", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Date Created.
        '''</summary>
        Friend ReadOnly Property DateCreated() As String
            Get
                Return ResourceManager.GetString("DateCreated", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Date Modified.
        '''</summary>
        Friend ReadOnly Property DateModified() As String
            Get
                Return ResourceManager.GetString("DateModified", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Delete.
        '''</summary>
        Friend ReadOnly Property Delete() As String
            Get
                Return ResourceManager.GetString("Delete", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to delete {0}?.
        '''</summary>
        Friend ReadOnly Property DeleteMessage() As String
            Get
                Return ResourceManager.GetString("DeleteMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Desktop.
        '''</summary>
        Friend ReadOnly Property Desktop() As String
            Get
                Return ResourceManager.GetString("Desktop", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File Folder.
        '''</summary>
        Friend ReadOnly Property FileFolder() As String
            Get
                Return ResourceManager.GetString("FileFolder", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Files.
        '''</summary>
        Friend ReadOnly Property Files() As String
            Get
                Return ResourceManager.GetString("Files", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This folder is empty..
        '''</summary>
        Friend ReadOnly Property FolderIsEmpty() As String
            Get
                Return ResourceManager.GetString("FolderIsEmpty", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Folders.
        '''</summary>
        Friend ReadOnly Property Folders() As String
            Get
                Return ResourceManager.GetString("Folders", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Local Disc .
        '''</summary>
        Friend ReadOnly Property LocalDisc() As String
            Get
                Return ResourceManager.GetString("LocalDisc", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Computer.
        '''</summary>
        Friend ReadOnly Property MyComputer() As String
            Get
                Return ResourceManager.GetString("MyComputer", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Name.
        '''</summary>
        Friend ReadOnly Property Name() As String
            Get
                Return ResourceManager.GetString("Name", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Network Drive.
        '''</summary>
        Friend ReadOnly Property NetworkDrive() As String
            Get
                Return ResourceManager.GetString("NetworkDrive", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Removable Drive.
        '''</summary>
        Friend ReadOnly Property RemovableDrive() As String
            Get
                Return ResourceManager.GetString("RemovableDrive", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Rename.
        '''</summary>
        Friend ReadOnly Property Rename() As String
            Get
                Return ResourceManager.GetString("Rename", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Show Groups.
        '''</summary>
        Friend ReadOnly Property ShowGroups() As String
            Get
                Return ResourceManager.GetString("ShowGroups", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Size.
        '''</summary>
        Friend ReadOnly Property Size() As String
            Get
                Return ResourceManager.GetString("Size", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Type.
        '''</summary>
        Friend ReadOnly Property Type() As String
            Get
                Return ResourceManager.GetString("Type", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Unknown.
        '''</summary>
        Friend ReadOnly Property Unknown() As String
            Get
                Return ResourceManager.GetString("Unknown", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Are you sure you want to mark all items as read?.
        '''</summary>
        Friend ReadOnly Property WarningLine1() As String
            Get
                Return ResourceManager.GetString("WarningLine1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to To change a specific item&apos;s read status, click the Details button instead.
        '''</summary>
        Friend ReadOnly Property WarningLine2() As String
            Get
                Return ResourceManager.GetString("WarningLine2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do you want to proceed?.
        '''</summary>
        Friend ReadOnly Property WarningLine3() As String
            Get
                Return ResourceManager.GetString("WarningLine3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Microsoft Visual Studio.
        '''</summary>
        Friend ReadOnly Property WarningTitle() As String
            Get
                Return ResourceManager.GetString("WarningTitle", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
