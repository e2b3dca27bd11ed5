' Both combos list the tab settings, or the tab group settings, of an UltraTabbedMdiManager: one
' entry for the manager itself, then one for each of its tab groups. The shared base subscribes to
' the manager's PropertyChanged event and keeps a dirty flag. It rebuilds the list lazily on the
' next Enter, KeyPress or DropDown, and only while that flag is set. Each derived combo sets the
' flag when the matching settings property changes. Its rebuild reuses the old wrapper objects and
' tries to keep the selected owner selected.
#Region " Imports "

Imports Infragistics.Win

Imports Infragistics.Win.UltraWinTabbedMdi

#End Region ' Imports

#Region " SettingsCombo Class "

Public Class SettingsCombo
    Inherits ComboBox

#Region " Constructor "
    ''' <summary>
    ''' The constructor is Protected, so only derived combos can create an instance.
    ''' </summary>
    Protected Sub New()
    End Sub
#End Region ' Constructor

#Region " Properties "

#Region "Manager"
    Private _manager As UltraTabbedMdiManager = Nothing

    ''' <summary>
    ''' Assigning the same instance does nothing. A different instance, including Nothing, detaches
    ''' from the old manager before storing the new one, so the handler is never attached to both.
    ''' </summary>
    Public Property Manager() As UltraTabbedMdiManager
        Get
            Return _manager
        End Get
        Set(value As UltraTabbedMdiManager)

            If value IsNot _manager Then

                ' unhook from the old one
                ' 
                Me.UnhookManager()

                _manager = value
                ' A new manager means the current entries belong to the old one, so the next
                ' Enter, KeyPress or DropDown rebuilds them.
                Me.IsListDirty = True

                ' hook into the new one
                ' 
                Me.HookManager()
            End If

        End Set
    End Property
#End Region ' Manager

#Region "IsListDirty"
    ''' <summary>
    ''' Starts True, so the first Enter, KeyPress or DropDown fills the list even if the manager
    ''' never raises a change.
    ''' </summary>
    Private _isListDirty As Boolean = True

    Protected Overridable Property IsListDirty() As Boolean
        Get
            Return _isListDirty
        End Get
        Set(value As Boolean)
            _isListDirty = value
        End Set
    End Property

#End Region ' IsListDirty

#End Region ' Properties

#Region " Methods "

#Region "UnhookManager"
    Private Sub UnhookManager()
        If _manager IsNot Nothing Then
            ' The Manager getter returns _manager, so this detaches from the same instance that
            ' HookManager attached to.
            RemoveHandler Manager.PropertyChanged, AddressOf Me.OnManagerPropertyChanged
        End If
    End Sub

#End Region ' UnhookManager

#Region "HookManager"
    Private Sub HookManager()
        If _manager IsNot Nothing Then
            AddHandler Manager.PropertyChanged, AddressOf Me.OnManagerPropertyChanged
        End If
    End Sub

#End Region ' HookManager

    ''' <summary>
    ''' Detaching on dispose stops the manager's event from keeping a reference to this disposed
    ''' control and calling into it.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            Me.UnhookManager()
        End If

        MyBase.Dispose(disposing)
    End Sub


#Region "OnManagerPropertyChanged"
    ''' <summary>
    ''' The base ignores every change; derived combos override this to set IsListDirty only for the
    ''' property they display.
    ''' </summary>
    Protected Overridable Sub OnManagerPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
    End Sub

#End Region ' OnManagerPropertyChanged

#Region "OnDropDown"
    Protected Overrides Sub OnDropDown(e As EventArgs)
        ' The list is verified before the base raises DropDown, so the entries are already current
        ' when the list opens.
        Me.VerifyListContents()

        MyBase.OnDropDown(e)
    End Sub

#End Region ' OnDropDown

#Region "OnKeyPress"
    Protected Overrides Sub OnKeyPress(e As System.Windows.Forms.KeyPressEventArgs)
        Me.VerifyListContents()

        MyBase.OnKeyPress(e)
    End Sub

#End Region ' OnKeyPress

#Region "OnEnter"
    Protected Overrides Sub OnEnter(e As EventArgs)
        Me.VerifyListContents()

        MyBase.OnEnter(e)
    End Sub

#End Region ' OnEnter

#Region "VerifyListContents"
    ''' <summary>
    ''' While IsListDirty stays False, repeated Enter, KeyPress and DropDown calls are cheap and do
    ''' not rebuild the list.
    ''' </summary>
    Protected Overridable Sub VerifyListContents()
        ' because the drop down of this combo
        ' contains the tab group names, we want
        ' to ensure that the list is populated
        ' before showing the drop down.. we'll do
        ' this by validating the list in the Enter,
        ' KeyPress and DropDown events
        ' 
        If Me.IsListDirty Then
            Me.RefreshList()
            ' The flag is cleared only after the refresh, so the next manager change that sets it
            ' triggers exactly one more rebuild.
            Me.IsListDirty = False
        End If
    End Sub

#End Region ' VerifyListContents

#Region "RefreshList"
    ''' <summary>
    ''' The base has no entries to build; derived combos override this to repopulate Items.
    ''' </summary>
    Protected Overridable Sub RefreshList()

    End Sub

#End Region ' RefreshList


#End Region ' Methods

End Class

#End Region ' SettingsCombo Class

#Region " TabSettingsCombo Class "

''' <summary>
''' Lists the MdiTabSettings of the manager and of each tab group, and exposes the selected one
''' through Settings.
''' </summary>
Public Class TabSettingsCombo
    Inherits SettingsCombo

#Region " Methods "

#Region "VerifyTabSettings"
    ''' <summary>
    ''' Rebuilds Items as the manager's entry at index 0, followed by one entry per tab group in
    ''' TabGroups order. Selection follows the owner object rather than the index, so a selected
    ''' group stays selected even if groups are added before it.
    ''' </summary>
    Private Sub VerifyTabSettings()
        If Me.Manager Is Nothing Then
            Me.Items.Clear()
            Return
        End If

        ' Only the owner is kept, because the wrapper instances are reinitialized below and may
        ' end up holding different owners.
        Dim selectedWrapper As TabSettingsWrapper = CType(Me.SelectedItem, TabSettingsWrapper)
        Dim originalOwner As Object

        If selectedWrapper Is Nothing Then
            originalOwner = Nothing
        Else
            originalOwner = selectedWrapper.Owner
        End If

        ' cache any of the existing wrappers to avoid
        ' object creation
        Dim oldCount As Integer = Me.Items.Count
        Dim oldWrappers As TabSettingsWrapper() = Nothing

        If 0 < oldCount Then
            ' VB array bounds are inclusive, so oldCount - 1 gives exactly oldCount slots.
            oldWrappers = New TabSettingsWrapper(oldCount - 1) {}
            Me.Items.CopyTo(oldWrappers, 0)
            Me.Items.Clear()
        End If

        ' add an entry for the manager
        Me.Items.Add(CreateGroupWrapper(Me.Manager, Me.Manager.TabSettings, oldWrappers))

        Dim tabGroup As MdiTabGroup

        ' Each group is added after the manager entry, which itself is always present because
        ' Manager is non-null here.
        For Each tabGroup In Me.Manager.TabGroups
            Me.Items.Add(CreateGroupWrapper(tabGroup, tabGroup.TabSettings, oldWrappers))
        Next

        Dim newInstance As TabSettingsWrapper = Nothing

        If originalOwner IsNot Nothing Then
            For Each wrapper As TabSettingsWrapper In Me.Items
                If wrapper.Owner Is originalOwner Then
                    newInstance = wrapper
                    Exit For
                End If
            Next
        End If

        ' If the old owner is gone, for example a removed group, the manager entry at index 0 is
        ' selected. A match is selected directly.
        If newInstance Is Nothing AndAlso Me.Items.Count > 0 Then
            Me.SelectedIndex = 0
        Else
            Me.SelectedItem = newInstance
        End If
    End Sub

#End Region ' VerifyTabSettings

#Region "CreateGroupWrapper"
    ''' <summary>
    ''' Hands out the first non-null cached wrapper, reinitialized with the new owner and settings,
    ''' and creates a wrapper only when the cache is empty. Example: 3 old items rebuilt for the
    ''' manager plus 4 groups reuse 3 wrappers and create 2 new ones.
    ''' </summary>
    Private Shared Function CreateGroupWrapper(owner As Object, settings As MdiTabSettings, oldWrappers As TabSettingsWrapper()) As TabSettingsWrapper
        If oldWrappers IsNot Nothing Then
            Dim index As Integer = 0

            For index = 0 To oldWrappers.Length - 1
                Dim wrapper As TabSettingsWrapper = oldWrappers(index)

                If wrapper IsNot Nothing Then
                    wrapper.Initialize(owner, settings)
                    ' Clearing the slot makes sure the same wrapper is never given to two list
                    ' entries.
                    oldWrappers(index) = Nothing

                    Return wrapper
                End If

            Next
        End If

        Return New TabSettingsWrapper(owner, settings)
    End Function

#End Region ' CreateGroupWrapper

#Region "OnManagerPropertyChanged"
    Protected Overrides Sub OnManagerPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
        If Not Me.IsListDirty Then
            ' FindTrigger(Nothing) walks the change chain to the originating property change, so
            ' changes nested inside TabSettings are recognized too.
            Dim info As Infragistics.Shared.PropChangeInfo = e.ChangeInfo.FindTrigger(Nothing)

            ' if the TabSettings property is changing update 
            ' the list contents
            If TypeOf info.PropId Is TabbedMdiPropertyIds AndAlso CInt(CObj(info.PropId)) = TabbedMdiPropertyIds.TabSettings Then
                Me.IsListDirty = True
            End If
        End If
    End Sub

#End Region ' OnManagerPropertyChanged

#Region "RefreshList"
    Protected Overrides Sub RefreshList()
        Me.VerifyTabSettings()
    End Sub

#End Region ' RefreshList

#End Region ' Methods

#Region " Properties "


#Region "Settings"
    ''' <summary>
    ''' Returns the settings of the selected wrapper, or Nothing when no item is selected.
    ''' </summary>
    Public Property Settings() As MdiTabSettings
        Get
            Dim tabSettings As TabSettingsWrapper = CType(Me.SelectedItem, TabSettingsWrapper)

            If tabSettings IsNot Nothing Then
                Return tabSettings.Settings
            Else
                Return Nothing
            End If
        End Get
        Set(value As MdiTabSettings)
            ' The list is rebuilt first, so the search below runs against the current manager and
            ' groups.
            VerifyTabSettings()

            If Me.Settings IsNot value Then

                For index As Integer = 0 To Me.Items.Count - 1
                    Dim indexWrapper As TabSettingsWrapper = CType(Me.Items(index), TabSettingsWrapper)

                    If indexWrapper IsNot Nothing AndAlso indexWrapper.Settings Is value Then
                        Me.SelectedIndex = index
                        Return
                    End If
                Next

                ' A value that no entry holds clears the selection instead of leaving the old
                ' entry selected.
                Me.SelectedIndex = -1
            End If
        End Set
    End Property

#End Region ' Settings

#End Region ' Properties

End Class

#End Region ' TabSettingsCombo Class

#Region " TabGroupSettingsCombo Class "

''' <summary>
''' Same pattern as TabSettingsCombo, but it lists MdiTabGroupSettings. The manager's entry uses
''' TabGroupSettings, and each group's entry uses the group's Settings.
''' </summary>
Public Class TabGroupSettingsCombo
    Inherits SettingsCombo

#Region " Methods "

#Region "VerifyTabGroupSettings"
    ''' <summary>
    ''' The rebuild and selection recovery match VerifyTabSettings. The manager's entry stays at
    ''' index 0 and keeps its owner across rebuilds.
    ''' </summary>
    Private Sub VerifyTabGroupSettings()
        If Me.Manager Is Nothing Then
            Me.Items.Clear()
            Return
        End If

        Dim selectedWrapper As TabGroupSettingsWrapper = CType(Me.SelectedItem, TabGroupSettingsWrapper)
        Dim originalOwner As Object

        If selectedWrapper Is Nothing Then
            originalOwner = Nothing
        Else
            originalOwner = selectedWrapper.Owner
        End If

        ' cache any of the existing wrappers to avoid
        ' object creation
        Dim oldCount As Integer = Me.Items.Count
        Dim oldWrappers As TabGroupSettingsWrapper() = Nothing

        If 0 < oldCount Then
            oldWrappers = New TabGroupSettingsWrapper(oldCount - 1) {}
            Me.Items.CopyTo(oldWrappers, 0)
            Me.Items.Clear()
        End If

        ' add an entry for the manager
        Me.Items.Add(CreateGroupWrapper(Me.Manager, Me.Manager.TabGroupSettings, oldWrappers))

        Dim tabGroup As MdiTabGroup

        For Each tabGroup In Me.Manager.TabGroups
            ' A group contributes its Settings object here, not its TabSettings.
            Me.Items.Add(CreateGroupWrapper(tabGroup, tabGroup.Settings, oldWrappers))
        Next

        Dim newInstance As TabGroupSettingsWrapper = Nothing

        If originalOwner IsNot Nothing Then
            For Each wrapper As TabGroupSettingsWrapper In Me.Items
                If wrapper.Owner Is originalOwner Then
                    newInstance = wrapper
                    Exit For
                End If
            Next
        End If

        If newInstance Is Nothing AndAlso Me.Items.Count > 0 Then
            Me.SelectedIndex = 0
        Else
            Me.SelectedItem = newInstance
        End If
    End Sub

#End Region ' VerifyTabGroupSettings

#Region "CreateGroupWrapper"
    ''' <summary>
    ''' Reuses cached wrappers in array order before allocating, just like the TabSettingsWrapper
    ''' version.
    ''' </summary>
    Private Shared Function CreateGroupWrapper(owner As Object, settings As MdiTabGroupSettings, oldWrappers As TabGroupSettingsWrapper()) As TabGroupSettingsWrapper
        If oldWrappers IsNot Nothing Then
            Dim index As Integer = 0

            For index = 0 To oldWrappers.Length - 1
                Dim wrapper As TabGroupSettingsWrapper = oldWrappers(index)

                If wrapper IsNot Nothing Then
                    wrapper.Initialize(owner, settings)
                    oldWrappers(index) = Nothing

                    Return wrapper
                End If

            Next
        End If

        Return New TabGroupSettingsWrapper(owner, settings)
    End Function

#End Region ' CreateGroupWrapper

#Region "OnManagerPropertyChanged"
    Protected Overrides Sub OnManagerPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
        ' Once the list is already dirty, further change events are ignored until a rebuild clears
        ' the flag.
        If Not Me.IsListDirty Then

            Dim info As Infragistics.Shared.PropChangeInfo = e.ChangeInfo.FindTrigger(Nothing)

            ' if the TabGroupSettings property is changing update 
            ' the list contents
            If TypeOf info.PropId Is TabbedMdiPropertyIds AndAlso CInt(CObj(info.PropId)) = TabbedMdiPropertyIds.TabGroupSettings Then
                Me.IsListDirty = True
            End If
        End If
    End Sub

#End Region ' OnManagerPropertyChanged

#Region "RefreshList"
    Protected Overrides Sub RefreshList()
        Me.VerifyTabGroupSettings()
    End Sub

#End Region ' RefreshList

#End Region ' Methods

#Region " Properties "

#Region "Settings"
    Public Property Settings() As MdiTabGroupSettings
        Get
            Dim tabGroupSettings As TabGroupSettingsWrapper = CType(Me.SelectedItem, TabGroupSettingsWrapper)

            If tabGroupSettings IsNot Nothing Then
                Return tabGroupSettings.Settings
            Else
                Return Nothing
            End If
        End Get
        Set(value As MdiTabGroupSettings)
            ' Rebuilding before the lookup lets the combo find settings of groups added since the
            ' last refresh.
            VerifyTabGroupSettings()

            If Me.Settings IsNot value Then

                For index As Integer = 0 To Me.Items.Count - 1
                    Dim indexWrapper As TabGroupSettingsWrapper = CType(Me.Items(index), TabGroupSettingsWrapper)

                    If indexWrapper IsNot Nothing AndAlso indexWrapper.Settings Is value Then
                        Me.SelectedIndex = index
                        Return
                    End If
                Next

                ' No entry references the value, so the selection is cleared.
                Me.SelectedIndex = -1
            End If
        End Set
    End Property

#End Region ' Settings

#End Region ' Properties

End Class

#End Region ' TabGroupSettingsCombo Class
