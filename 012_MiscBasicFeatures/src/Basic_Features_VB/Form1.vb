#Region "Using directives"

Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win

#End Region

Namespace Basic_Features_VB
	Public Class Form1
		Inherits System.Windows.Forms.Form

#Region "Control-specific wrapper class for displaying Enums."
		''' <summary>
		''' EventWrapper is used to control the display name for enum values
		''' in the checked list box, which otherwise display the value names
		''' as ProperCase.
		''' </summary>
		Private Class EventWrapper

#Region "Member Variables"

			''' <summary>
			''' The only constructor always replaces this initial value.
			''' </summary>
			Private eventId As UltraExplorerBarEventIds = UltraExplorerBarEventIds.ActiveGroupChanged

#End Region ' Member Variables

#Region "Constructor"
			' Prevent this class from being constructed by anything other than the 
			' wrapper class.
			Friend Sub New(ByVal eventId As UltraExplorerBarEventIds)
				Me.eventId = eventId
			End Sub

#End Region ' Constructor

#Region "Properties"

			Friend ReadOnly Property Id() As UltraExplorerBarEventIds
				Get
					Return Me.eventId
				End Get
			End Property

			Friend ReadOnly Property Name() As String
				Get
					' Enum.GetName returns Nothing for a value that is not a defined member.
					Return [Enum].GetName(GetType(UltraExplorerBarEventIds), Me.eventId)
				End Get
			End Property

#End Region ' Properties

#Region "Overridden Methods"
			''' <summary>
			''' The ToString() method is called by the list box when it creates the
			''' string for display in the list.
			''' </summary>
			''' <returns></returns>
			Public Overrides Function ToString() As String
				' The CheckedListBox shows this text, while IsEventCancelled matches on Id, not on
				' the text.
				Return Me.Name
			End Function
#End Region ' Overridden Methods

		End Class

#End Region ' Control-specific wrapper class for displaying Enums.

#Region "Member Variables"

		Private loading As Boolean = False

#End Region ' Member Variables

#Region "Main Entry Point"

		''' <summary>
		''' Windows Forms needs a single-threaded apartment for the clipboard, OLE drag and drop and
		''' common dialogs.
		''' </summary>
		<STAThread()> _
		Public Shared Sub Main()
			Application.Run(New Form1())
		End Sub

#End Region ' Main Entry Point

#Region "Constructor"

		Public Sub New()
			InitializeComponent()
		End Sub

#End Region ' Constructor

#Region "Methods"

#Region "GetFormattedGroupDescription"

		''' <summary>
		''' For example, a group at index 2 with text "Mail" gives "[2] - Mail". Nothing gives the
		''' NullGroup resource text, so event arguments without a group can still be logged.
		''' </summary>
		Private Function GetFormattedGroupDescription(ByVal group As UltraExplorerBarGroup) As String
			Dim s As String
			If (Not group Is Nothing) Then
				s = "[" & group.Index & "] - " & group.Text
			Else
				s = My.Resources.NullGroup
			End If
			Return s
		End Function


#End Region ' GetFormattedGroupDescription

#Region "GetFormattedGroupEventInfo"

		''' <summary>
		''' Returns the same text as the combo entries, so the log and the combos identify a group
		''' the same way.
		''' </summary>
		Private Function GetFormattedGroupEventInfo(ByVal group As UltraExplorerBarGroup) As String
			Return Me.GetFormattedGroupDescription(group)
		End Function

#End Region ' GetFormattedGroupEventInfo

#Region "GetFormattedItemDescription"

		''' <summary>
		''' Same format for items, so the first item with text "Inbox" gives "[0] - Inbox". Nothing
		''' gives the NullItem resource text.
		''' </summary>
		Private Function GetFormattedItemDescription(ByVal item As UltraExplorerBarItem) As String
			Dim s As String
			If (Not item Is Nothing) Then
				s = "[" & item.Index & "] - " & item.Text
			Else
				s = My.Resources.NullItem
			End If
			Return s
		End Function

#End Region ' GetFormattedItemDescription

#Region "GetFormattedItemEventInfo"

		Private Function GetFormattedItemEventInfo(ByVal item As UltraExplorerBarItem) As String
			Return Me.GetFormattedItemDescription(item)
		End Function

#End Region ' GetFormattedItemEventInfo

#Region "GetSelectedMarginsObject"

		''' <summary>
		''' The case numbers follow the order in which Form1_Load adds the three entries to
		''' coMargins, so reordering those adds changes which object each entry edits. Callers use
		''' the result without a Nothing check, so coMargins must have a selection whenever they
		''' run.
		''' </summary>
		Private Function GetSelectedMarginsObject() As Margins
			Select Case Me.coMargins.SelectedIndex
				Case 0
					Return Me.ultraExplorerBar1.Margins
				Case 1
					Return Me.ultraExplorerBar1.GroupSettings.ItemAreaInnerMargins
				Case 2
					Return Me.ultraExplorerBar1.GroupSettings.ItemAreaOuterMargins
				Case Else
					Return Nothing
			End Select
		End Function

#End Region ' GetSelectedMarginsObject

#Region "IsEventCancelled"

		''' <summary>
		''' Linear search for the wrapper with this id, where the first match's check box decides.
		''' An event whose id was never added to liEvents is never cancelled. Every list item must
		''' be an EventWrapper, or CType throws InvalidCastException.
		''' </summary>
		Private Function IsEventCancelled(ByVal eventId As UltraExplorerBarEventIds) As Boolean
			For i As Integer = 0 To Me.liEvents.Items.Count - 1
				Dim ew As EventWrapper = CType(Me.liEvents.Items(i), EventWrapper)

				If (Not ew Is Nothing) Then
					If (ew.Id = eventId) Then
						Return Me.liEvents.GetItemCheckState(i) = CheckState.Checked
					End If
				End If
			Next i

			Return False
		End Function

#End Region ' IsEventCancelled

#Region "LoadCancelableEventsList"

		''' <summary>
		''' Only the cancelable events are listed, and each id must equal the one its handler passes
		''' to IsEventCancelled, or ticking it has no effect. The add order is the order shown in
		''' the list.
		''' </summary>
		Private Sub LoadCancelableEventsList()
			' Apparently enums cannot contain duplicate values.
			'
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.ActiveGroupChanging))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.ActiveItemChanging))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.ContextMenuInitializing))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.GroupAdding))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.GroupCollapsing))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.GroupDragging))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.GroupEnteringEditMode))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.GroupExitingEditMode))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.GroupExpanding))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.GroupRemoving))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.ItemAdding))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.ItemCheckStateChanging))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.ItemDragging))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.ItemEnteringEditMode))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.ItemExitingEditMode))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.ItemRemoving))
			Me.liEvents.Items.Add(New EventWrapper(UltraExplorerBarEventIds.SelectedGroupChanging))
		End Sub

#End Region ' LoadCancelableEventsList

#Region "LoadEnums"

		''' <summary>
		''' Enum.GetNames returns the names sorted by underlying value, and the SelectedIndexChanged
		''' handlers cast SelectedIndex straight back to the enum. That round trip only holds when
		''' the enum's values run 0, 1, 2 and so on without gaps; for example, index 3 must be the
		''' member whose value is 3.
		''' </summary>
		Private Sub LoadEnumsIntoCombo(ByVal combo As ComboBox, ByVal type As Type)
			Dim names As String() = [Enum].GetNames(type)

			For Each name As String In names
				combo.Items.Add(name)
			Next name
		End Sub
		Private Sub LoadEnumsIntoList(ByVal listBox As ListBox, ByVal type As Type)
			Dim names As String() = [Enum].GetNames(type)

			For Each name As String In names
				listBox.Items.Add(name)
			Next name
		End Sub

#End Region ' LoadEnums

#Region "LoadGroups"

		''' <summary>
		''' Both combos are filled in collection order, so combo index i always names Groups(i);
		''' every handler that indexes Groups with a SelectedIndex depends on this. Setting
		''' SelectedIndex raises SelectedIndexChanged, which reloads the items and the property
		''' grids. With no groups no selection change happens, so the item combo is cleared
		''' directly.
		''' </summary>
		Private Sub LoadGroups()
			Me.coGroups.Items.Clear()
			Me.coGroups2.Items.Clear()

			For Each group As UltraExplorerBarGroup In Me.ultraExplorerBar1.Groups
				Me.coGroups.Items.Add(Me.GetFormattedGroupDescription(group))
				Me.coGroups2.Items.Add(Me.GetFormattedGroupDescription(group))
			Next group

			If (Me.coGroups.Items.Count > 0) Then
				Me.coGroups.SelectedIndex = 0
				Me.coGroups2.SelectedIndex = 0
			Else
				Me.LoadItems(Nothing)
			End If
		End Sub

#End Region ' LoadGroups

#Region "LoadItems"

		''' <summary>
		''' With no items no SelectedIndexChanged follows, so the item grid is cleared here instead.
		''' Otherwise selecting index 0 shows the first item through coItems_SelectedIndexChanged.
		''' </summary>
		Private Sub LoadItems(ByVal group As UltraExplorerBarGroup)
			Me.coItems.Items.Clear()

			If Not group Is Nothing Then
				For Each item As UltraExplorerBarItem In group.Items
					Me.coItems.Items.Add(Me.GetFormattedItemDescription(item))
				Next item
			End If

			If (Me.coItems.Items.Count > 0) Then
				Me.coItems.SelectedIndex = 0
			Else
				Me.pgItem.SelectedObject = Nothing
			End If
		End Sub

#End Region ' LoadItems

#Region "LogEvent"

		''' <summary>
		''' The sub-items follow the four column headers: event name, info, cancelable, cancelled.
		''' Boolean.ToString gives "True" or "False".
		''' </summary>
		Private Overloads Sub LogEvent(ByVal eventId As UltraExplorerBarEventIds, ByVal info As String, ByVal cancelable As Boolean, ByVal cancelled As Boolean)
			Dim item As New ListViewItem([Enum].GetName(GetType(UltraExplorerBarEventIds), eventId))

			item.SubItems.Add(info)
			item.SubItems.Add(cancelable.ToString())
			item.SubItems.Add(cancelled.ToString())

			Me.lvEventLog.Items.Add(item)

			' Scroll to this event.
			Me.lvEventLog.EnsureVisible(item.Index)
		End Sub

#End Region ' LogEvent

#Region "RefreshItemsCombo"

		''' <summary>
		''' Uses coGroups, not coGroups2, so the items shown always belong to the group chosen on
		''' the groups tab.
		''' </summary>
		Private Sub RefreshItemsCombo()
			If (Me.coGroups.SelectedIndex > -1) Then
				Me.LoadItems(Me.ultraExplorerBar1.Groups(Me.coGroups.SelectedIndex))
			Else
				Me.LoadItems(Nothing)
			End If
		End Sub

#End Region ' RefreshItemsCombo

#End Region ' Methods

#Region "Margin Handling Methods"

#Region "RefreshMarginLabelValues"

		''' <summary>
		''' Displays the margins of the selected Margins object in the labels.
		''' </summary>
		Private Sub RefreshMarginLabelValues()
			' The labels are read from the trackbars, not from the margins, so this must run after
			' the trackbars have been set, as every caller does.
			Me.lblLeftMargin.Text = Me.tbLeftMargin.Value.ToString()
			Me.lblTopMargin.Text = Me.tbTopMargin.Value.ToString()
			Me.lblRightMargin.Text = Me.tbRightMargin.Value.ToString()
			Me.lblBottomMargin.Text = Me.tbBottomMargin.Value.ToString()
		End Sub

#End Region ' RefreshMarginLabelValues

#Region "RefreshMarginTrackBarValues"

		''' <summary>
		''' Each margin must lie within the trackbars' range of -1 to 100, because assigning a
		''' TrackBar a Value outside Minimum..Maximum throws ArgumentOutOfRangeException. Setting
		''' Value from code raises ValueChanged but not Scroll, so this does not write the margins
		''' back through the scroll handlers.
		''' </summary>
		Private Sub RefreshMarginTrackBarValues()
			Dim margins As Margins = Me.GetSelectedMarginsObject()

			Me.tbLeftMargin.Value = margins.Left
			Me.tbTopMargin.Value = margins.Top
			Me.tbRightMargin.Value = margins.Right
			Me.tbBottomMargin.Value = margins.Bottom
		End Sub

#End Region ' RefreshMarginTrackBarValues

#End Region ' Margin Handling Methods

#Region "Events"

#Region "Event Logging Handlers"

#Region "ActiveGroupChanged"

		Private Sub ultraExplorerBar1_ActiveGroupChanged(ByVal Sender As Object, ByVal e As GroupEventArgs) Handles ultraExplorerBar1.ActiveGroupChanged
			Me.LogEvent(UltraExplorerBarEventIds.ActiveGroupChanged, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' ActiveGroupChanged

#Region "ActiveGroupChanging"

		''' <summary>
		''' Cancel is set before logging so the log row records the decision actually passed back to
		''' the control. The other cancelable handlers follow the same order.
		''' </summary>
		Private Sub ultraExplorerBar1_ActiveGroupChanging(ByVal Sender As Object, ByVal e As CancelableGroupEventArgs) Handles ultraExplorerBar1.ActiveGroupChanging
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.ActiveGroupChanging)
			Me.LogEvent(UltraExplorerBarEventIds.ActiveGroupChanging, Me.GetFormattedGroupEventInfo(e.Group), True, e.Cancel)
		End Sub

#End Region ' ActiveGroupChanging

#Region "ActiveItemChanged"

		Private Sub ultraExplorerBar1_ActiveItemChanged(ByVal Sender As Object, ByVal e As ItemEventArgs) Handles ultraExplorerBar1.ActiveItemChanged
			Me.LogEvent(UltraExplorerBarEventIds.ActiveItemChanged, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ActiveItemChanged

#Region "ActiveItemChanging"

		Private Sub ultraExplorerBar1_ActiveItemChanging(ByVal Sender As Object, ByVal e As CancelableItemEventArgs) Handles ultraExplorerBar1.ActiveItemChanging
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.ActiveItemChanging)
			Me.LogEvent(UltraExplorerBarEventIds.ActiveItemChanging, Me.GetFormattedItemEventInfo(e.Item), True, e.Cancel)
		End Sub

#End Region ' ActiveItemChanging

#Region "ContextMenuInitializing"

		''' <summary>
		''' The context menu event carries no group or item, so the info column is left blank.
		''' </summary>
		Private Sub ultraExplorerBar1_ContextMenuInitializing(ByVal Sender As Object, ByVal e As CancelableContextMenuInitializingEventArgs) Handles ultraExplorerBar1.ContextMenuInitializing
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.ContextMenuInitializing)
			Me.LogEvent(UltraExplorerBarEventIds.ContextMenuInitializing, "", True, e.Cancel)
		End Sub

#End Region ' ContextMenuInitializing

#Region "GroupAdded"

		''' <summary>
		''' The combos are rebuilt before logging, so a group added by any means appears in coGroups
		''' and coGroups2, and the selection returns to the first group.
		''' </summary>
		Private Sub ultraExplorerBar1_GroupAdded(ByVal Sender As Object, ByVal e As GroupEventArgs) Handles ultraExplorerBar1.GroupAdded
			Me.LoadGroups()
			Me.LogEvent(UltraExplorerBarEventIds.GroupAdded, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' GroupAdded

#Region "GroupAdding"

		Private Sub ultraExplorerBar1_GroupAdding(ByVal Sender As Object, ByVal e As CancelableGroupEventArgs) Handles ultraExplorerBar1.GroupAdding
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.GroupAdding)
			Me.LogEvent(UltraExplorerBarEventIds.GroupAdding, Me.GetFormattedGroupEventInfo(e.Group), True, e.Cancel)
		End Sub

#End Region ' GroupAdding

#Region "GroupClick"

		Private Sub ultraExplorerBar1_GroupClick(ByVal Sender As Object, ByVal e As GroupEventArgs) Handles ultraExplorerBar1.GroupClick
			Me.LogEvent(UltraExplorerBarEventIds.GroupClick, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' GroupClick

#Region "GroupCollapsed"

		Private Sub ultraExplorerBar1_GroupCollapsed(ByVal Sender As Object, ByVal e As GroupEventArgs) Handles ultraExplorerBar1.GroupCollapsed
			Me.LogEvent(UltraExplorerBarEventIds.GroupCollapsed, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' GroupCollapsed

#Region "GroupCollapsing"

		Private Sub ultraExplorerBar1_GroupCollapsing(ByVal Sender As Object, ByVal e As CancelableGroupEventArgs) Handles ultraExplorerBar1.GroupCollapsing
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.GroupCollapsing)
			Me.LogEvent(UltraExplorerBarEventIds.GroupCollapsing, Me.GetFormattedGroupEventInfo(e.Group), True, e.Cancel)
		End Sub

#End Region ' GroupCollapsing

#Region "GroupDragging"

		Private Sub ultraExplorerBar1_GroupDragging(ByVal Sender As Object, ByVal e As CancelableGroupEventArgs) Handles ultraExplorerBar1.GroupDragging
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.GroupDragging)
			Me.LogEvent(UltraExplorerBarEventIds.GroupDragging, Me.GetFormattedGroupEventInfo(e.Group), True, e.Cancel)
		End Sub

#End Region ' GroupDragging

#Region "GroupDragOver"

		Private Sub ultraExplorerBar1_GroupDragOver(ByVal Sender As Object, ByVal e As GroupDragOverEventArgs) Handles ultraExplorerBar1.GroupDragOver
			Me.LogEvent(UltraExplorerBarEventIds.GroupDragOver, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' GroupDragOver

#Region "GroupDropped"

		Private Sub ultraExplorerBar1_GroupDropped(ByVal Sender As Object, ByVal e As GroupDroppedEventArgs) Handles ultraExplorerBar1.GroupDropped
			Me.LogEvent(UltraExplorerBarEventIds.GroupDropped, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' GroupDropped

#Region "GroupEnteredEditMode"

		Private Sub ultraExplorerBar1_GroupEnteredEditMode(ByVal Sender As Object, ByVal e As GroupEventArgs) Handles ultraExplorerBar1.GroupEnteredEditMode
			Me.LogEvent(UltraExplorerBarEventIds.GroupEnteredEditMode, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' GroupEnteredEditMode

#Region "GroupEnteringEditMode"

		Private Sub ultraExplorerBar1_GroupEnteringEditMode(ByVal Sender As Object, ByVal e As CancelableGroupEventArgs) Handles ultraExplorerBar1.GroupEnteringEditMode
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.GroupEnteringEditMode)
			Me.LogEvent(UltraExplorerBarEventIds.GroupEnteringEditMode, Me.GetFormattedGroupEventInfo(e.Group), True, e.Cancel)
		End Sub

#End Region ' GroupEnteringEditMode

#Region "GroupExitedEditMode"

		Private Sub ultraExplorerBar1_GroupExitedEditMode(ByVal Sender As Object, ByVal e As GroupEventArgs) Handles ultraExplorerBar1.GroupExitedEditMode
			Me.LogEvent(UltraExplorerBarEventIds.GroupExitedEditMode, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' GroupExitedEditMode

#Region "GroupExitingEditMode"

		Private Sub ultraExplorerBar1_GroupExitingEditMode(ByVal Sender As Object, ByVal e As CancelableGroupExitingEditModeEventArgs) Handles ultraExplorerBar1.GroupExitingEditMode
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.GroupExitingEditMode)
			Me.LogEvent(UltraExplorerBarEventIds.GroupExitingEditMode, Me.GetFormattedGroupEventInfo(e.Group), True, e.Cancel)
		End Sub

#End Region ' GroupExitingEditMode

#Region "GroupExpanded"

		Private Sub ultraExplorerBar1_GroupExpanded(ByVal Sender As Object, ByVal e As GroupEventArgs) Handles ultraExplorerBar1.GroupExpanded
			Me.LogEvent(UltraExplorerBarEventIds.GroupExpanded, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' GroupExpanded

#Region "GroupExpanding"

		Private Sub ultraExplorerBar1_GroupExpanding(ByVal Sender As Object, ByVal e As CancelableGroupEventArgs) Handles ultraExplorerBar1.GroupExpanding
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.GroupExpanding)
			Me.LogEvent(UltraExplorerBarEventIds.GroupExpanding, Me.GetFormattedGroupEventInfo(e.Group), True, e.Cancel)
		End Sub

#End Region ' GroupExpanding

#Region "GroupRemoved"

		Private Sub ultraExplorerBar1_GroupRemoved(ByVal Sender As Object, ByVal e As GroupEventArgs) Handles ultraExplorerBar1.GroupRemoved
			Me.LoadGroups()
			Me.LogEvent(UltraExplorerBarEventIds.GroupRemoved, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' GroupRemoved

#Region "GroupRemoving"

		Private Sub ultraExplorerBar1_GroupRemoving(ByVal Sender As Object, ByVal e As CancelableGroupEventArgs) Handles ultraExplorerBar1.GroupRemoving
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.GroupRemoving)
			Me.LogEvent(UltraExplorerBarEventIds.GroupRemoving, Me.GetFormattedGroupEventInfo(e.Group), True, e.Cancel)
		End Sub

#End Region ' GroupRemoving

#Region "ItemAdded"

		''' <summary>
		''' Rebuilds the item combo for the group selected in coGroups, which need not be the group
		''' the item was added to.
		''' </summary>
		Private Sub ultraExplorerBar1_ItemAdded(ByVal Sender As Object, ByVal e As ItemEventArgs) Handles ultraExplorerBar1.ItemAdded
			Me.RefreshItemsCombo()
			Me.LogEvent(UltraExplorerBarEventIds.ItemAdded, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ItemAdded

#Region "ItemAdding"

		Private Sub ultraExplorerBar1_ItemAdding(ByVal Sender As Object, ByVal e As CancelableItemEventArgs) Handles ultraExplorerBar1.ItemAdding
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.ItemAdding)
			Me.LogEvent(UltraExplorerBarEventIds.ItemAdding, Me.GetFormattedItemEventInfo(e.Item), True, e.Cancel)
		End Sub

#End Region ' ItemAdding

#Region "ItemCheckStateChanged"

		Private Sub ultraExplorerBar1_ItemCheckStateChanged(ByVal Sender As Object, ByVal e As ItemEventArgs) Handles ultraExplorerBar1.ItemCheckStateChanged
			Me.LogEvent(UltraExplorerBarEventIds.ItemCheckStateChanged, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ItemCheckStateChanged

#Region "ItemCheckStateChanging"

		Private Sub ultraExplorerBar1_ItemCheckStateChanging(ByVal Sender As Object, ByVal e As CancelableItemEventArgs) Handles ultraExplorerBar1.ItemCheckStateChanging
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.ItemCheckStateChanging)
			Me.LogEvent(UltraExplorerBarEventIds.ItemCheckStateChanging, Me.GetFormattedItemEventInfo(e.Item), True, e.Cancel)
		End Sub

#End Region ' ItemCheckStateChanging

#Region "ItemClick"

		Private Sub ultraExplorerBar1_ItemClick(ByVal Sender As Object, ByVal e As ItemEventArgs) Handles ultraExplorerBar1.ItemClick
			Me.LogEvent(UltraExplorerBarEventIds.ItemClick, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ItemClick

#Region "ItemDoubleClick"

		Private Sub ultraExplorerBar1_ItemDoubleClick(ByVal Sender As Object, ByVal e As ItemEventArgs) Handles ultraExplorerBar1.ItemDoubleClick
			Me.LogEvent(UltraExplorerBarEventIds.ItemDoubleClick, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ItemDoubleClick

#Region "ItemDragging"

		Private Sub ultraExplorerBar1_ItemDragging(ByVal Sender As Object, ByVal e As CancelableItemEventArgs) Handles ultraExplorerBar1.ItemDragging
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.ItemDragging)
			Me.LogEvent(UltraExplorerBarEventIds.ItemDragging, Me.GetFormattedItemEventInfo(e.Item), True, e.Cancel)
		End Sub

#End Region ' ItemDragging

#Region "ItemDragOver"

		Private Sub ultraExplorerBar1_ItemDragOver(ByVal Sender As Object, ByVal e As ItemDragOverEventArgs) Handles ultraExplorerBar1.ItemDragOver
			Me.LogEvent(UltraExplorerBarEventIds.ItemDragOver, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ItemDragOver

#Region "ItemDropped"

		Private Sub ultraExplorerBar1_ItemDropped(ByVal Sender As Object, ByVal e As ItemDroppedEventArgs) Handles ultraExplorerBar1.ItemDropped
			Me.LogEvent(UltraExplorerBarEventIds.ItemDropped, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ItemDropped

#Region "ItemEnteredEditMode"

		Private Sub ultraExplorerBar1_ItemEnteredEditMode(ByVal Sender As Object, ByVal e As ItemEventArgs) Handles ultraExplorerBar1.ItemEnteredEditMode
			Me.LogEvent(UltraExplorerBarEventIds.ItemEnteredEditMode, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ItemEnteredEditMode

#Region "ItemEnteringEditMode"

		Private Sub ultraExplorerBar1_ItemEnteringEditMode(ByVal Sender As Object, ByVal e As CancelableItemEventArgs) Handles ultraExplorerBar1.ItemEnteringEditMode
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.ItemEnteringEditMode)
			Me.LogEvent(UltraExplorerBarEventIds.ItemEnteringEditMode, Me.GetFormattedItemEventInfo(e.Item), True, e.Cancel)
		End Sub

#End Region ' ItemEnteringEditMode

#Region "ItemExitedEditMode"

		Private Sub ultraExplorerBar1_ItemExitedEditMode(ByVal Sender As Object, ByVal e As ItemEventArgs) Handles ultraExplorerBar1.ItemExitedEditMode
			Me.LogEvent(UltraExplorerBarEventIds.ItemExitedEditMode, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ItemExitedEditMode

#Region "ItemExitingEditMode"

		Private Sub ultraExplorerBar1_ItemExitingEditMode(ByVal Sender As Object, ByVal e As CancelableItemExitingEditModeEventArgs) Handles ultraExplorerBar1.ItemExitingEditMode
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.ItemExitingEditMode)
			Me.LogEvent(UltraExplorerBarEventIds.ItemExitingEditMode, Me.GetFormattedItemEventInfo(e.Item), True, e.Cancel)
		End Sub

#End Region ' ItemExitingEditMode

#Region "ItemRemoved"

		Private Sub ultraExplorerBar1_ItemRemoved(ByVal Sender As Object, ByVal e As ItemEventArgs) Handles ultraExplorerBar1.ItemRemoved
			Me.RefreshItemsCombo()
			Me.LogEvent(UltraExplorerBarEventIds.ItemRemoved, Me.GetFormattedItemEventInfo(e.Item), False, False)
		End Sub

#End Region ' ItemRemoved

#Region "ItemRemoving"

		Private Sub ultraExplorerBar1_ItemRemoving(ByVal Sender As Object, ByVal e As CancelableItemEventArgs) Handles ultraExplorerBar1.ItemRemoving
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.ItemRemoving)
			Me.LogEvent(UltraExplorerBarEventIds.ItemRemoving, Me.GetFormattedItemEventInfo(e.Item), True, e.Cancel)
		End Sub

#End Region ' ItemRemoving

#Region "SelectedGroupChanged"

		Private Sub ultraExplorerBar1_SelectedGroupChanged(ByVal Sender As Object, ByVal e As GroupEventArgs) Handles ultraExplorerBar1.SelectedGroupChanged
			Me.LogEvent(UltraExplorerBarEventIds.SelectedGroupChanged, Me.GetFormattedGroupEventInfo(e.Group), False, False)
		End Sub

#End Region ' SelectedGroupChanged

#Region "SelectedGroupChanging"

		Private Sub ultraExplorerBar1_SelectedGroupChanging(ByVal Sender As Object, ByVal e As CancelableGroupEventArgs) Handles ultraExplorerBar1.SelectedGroupChanging
			e.Cancel = Me.IsEventCancelled(UltraExplorerBarEventIds.SelectedGroupChanging)
			Me.LogEvent(UltraExplorerBarEventIds.SelectedGroupChanging, Me.GetFormattedGroupEventInfo(e.Group), True, e.Cancel)
		End Sub

#End Region ' SelectedGroupChanging

#End Region ' Event Logging Handlers

#Region "Form Events"
		''' <summary>
		''' Handles the loading of the form.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
			Dim s As New GetStyleLibrary
			StyleManager.Load(s.GetIsl())
			' Set the loading flag while the properties are being set directly
			loading = True

			' Update the combo's containing possible values.
			'
			Me.LoadEnumsIntoCombo(Me.coStyle, GetType(UltraExplorerBarStyle))
			Me.LoadEnumsIntoCombo(Me.coViewStyle, GetType(UltraExplorerBarViewStyle))
			' The index equals the enum's numeric value, which relies on the same gap-free
			' numbering as LoadEnumsIntoCombo. Selecting it runs the handler, which writes the
			' same value back.
			Me.coViewStyle.SelectedIndex = CInt(Me.ultraExplorerBar1.ViewStyle)
			Me.LoadEnumsIntoCombo(Me.coGroupStyle, GetType(GroupStyle))
			Me.coGroupStyle.SelectedIndex = CInt(Me.ultraExplorerBar1.GroupSettings.Style)
			Me.coMargins.Items.Add(My.Resources.AroundGroups)
			Me.coMargins.Items.Add(My.Resources.AroundInnerItemArea)
			Me.coMargins.Items.Add(My.Resources.AroundOuterItemArea)
			' Selecting the first entry runs coMargins_SelectedIndexChanged, which loads the group
			' margins into the trackbars. The three adds above must stay in the order
			' GetSelectedMarginsObject expects.
			Me.coMargins.SelectedIndex = 0
			Me.LoadEnumsIntoCombo(Me.coUseLargeGroupHeaderImages, GetType(DefaultableBoolean))
			Me.coUseLargeGroupHeaderImages.SelectedIndex = CInt(Me.ultraExplorerBar1.UseLargeGroupHeaderImages)
			Me.LoadEnumsIntoCombo(Me.coAcceptsFocus, GetType(DefaultableBoolean))
			Me.coAcceptsFocus.SelectedIndex = CInt(Me.ultraExplorerBar1.AcceptsFocus)

			Me.LoadCancelableEventsList()

			' CheckedChanged fires only when the value changes. Because the box starts unchecked,
			' a resolved value of False leaves UseOsThemes untouched.
			Me.chSupportsThemes.Checked = Me.ultraExplorerBar1.UseOsThemesResolved

			' Set the property grid objects to the appropriate settings objects.
			'
			Me.pgGroupSettings.SelectedObject = Me.ultraExplorerBar1.GroupSettings
			Me.pgItemSettings.SelectedObject = Me.ultraExplorerBar1.ItemSettings
			' Both spacing trackbars range from 0 to 100, and a spacing outside that range throws
			' when assigned.
			Me.tbColumnSpacing.Value = Me.ultraExplorerBar1.ColumnSpacing
			Me.tbGroupSpacing.Value = Me.ultraExplorerBar1.GroupSpacing
			' The designer sets ColumnCount to 2 while the spinner starts at 1 with a range of 1
			' to 10. A ColumnCount outside that range would throw here.
			Me.spinColumnCount.Value = Me.ultraExplorerBar1.ColumnCount
			' The designer leaves this box unchecked, so setting it to True raises CheckedChanged
			' and sets ShowExpansionIndicator to an explicit True rather than Default.
			Me.chkShowExpansionIndicators.Checked = True

			' Runs after the settings grids are bound, and selects group 0 in both group combos.
			Me.LoadGroups()

			' On a DropDownList combo, setting Text selects the item with exactly that text, which
			' raises SelectedIndexChanged and applies the style. The string must match an
			' UltraExplorerBarStyle name; if no item matches, nothing is selected and the style is
			' left as it is.
			Me.coStyle.Text = "VisualStudio2005Toolbox"

			Me.chkShowNavigationArea.Checked = Me.ultraExplorerBar1.NavigationOverflowButtonAreaVisible
		End Sub

#End Region ' Form Events

#Region "Control Property Changed Event Handlers"

		''' <summary>
		''' Handles whether the Explorer Bar will support OS theming or not.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub chSupportsThemes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
			Handles chSupportsThemes.CheckedChanged

			' Unchecked maps to an explicit False rather than Default, so clearing the box turns
			' OS themes off instead of leaving the choice to the control. IIf evaluates both
			' branches and returns Object, so this assignment compiles only with Option Strict
			' Off.
			ultraExplorerBar1.UseOsThemes = IIf(chSupportsThemes.Checked, DefaultableBoolean.True, DefaultableBoolean.False)

		End Sub
		''' <summary>
		''' Handles different style settings for the entire control.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub coStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coStyle.SelectedIndexChanged
			If Me.coStyle.SelectedIndex > - 1 Then
				Me.ultraExplorerBar1.Style = CType(Me.coStyle.SelectedIndex, UltraExplorerBarStyle)
			End If
		End Sub

		''' <summary>
		''' Handles different view style settings for the Explorer Bar UI element.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		''' <remarks>For more information on Selecting another ViewStyle property, look at the
		''' UltraExplorerBarViewStyle enumeration.</remarks>
		Private Sub coViewStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coViewStyle.SelectedIndexChanged
			If Me.coViewStyle.SelectedIndex > - 1 Then
				Me.ultraExplorerBar1.ViewStyle = CType(Me.coViewStyle.SelectedIndex, UltraExplorerBarViewStyle)
			End If
		End Sub

		''' <summary>
		''' Handles the changing of the coGroups ComboBox control.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub coGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coGroups.SelectedIndexChanged
			' Refresh the list of items for the selected group.
			'
			Me.RefreshItemsCombo()

			' Set the group property grid's selected object.
			'
			Dim group As UltraExplorerBarGroup = Nothing

			If Me.coGroups.SelectedIndex > -1 Then
				group = Me.ultraExplorerBar1.Groups(Me.coGroups.SelectedIndex)
			End If

			If Not group Is Nothing Then
				Me.lblItems.Text = My.Resources.ItemsInGroup & GetFormattedGroupDescription(group) & "'"
			Else
				Me.lblItems.Text = My.Resources.ItemsInGroup
			End If

			' Passing Nothing clears the grid when no group is selected.
			Me.pgGroup.SelectedObject = group
		End Sub

		''' <summary>
		''' Handles the changing of the coItems ComboBox.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub coItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coItems.SelectedIndexChanged

			' Set the item property grid's selected object.
			'
			If (Me.coGroups.SelectedIndex > -1) AndAlso (Me.coItems.SelectedIndex > -1) Then
				Dim group As UltraExplorerBarGroup = Me.ultraExplorerBar1.Groups(Me.coGroups.SelectedIndex)
				' Items(index) relies on LoadItems having filled coItems from this same group in
				' item order.
				Me.pgItem.SelectedObject = group.Items(Me.coItems.SelectedIndex)
			Else
				Me.pgItem.SelectedObject = Nothing
			End If
		End Sub

		''' <summary>
		''' Handles the Adding of an Explorer Bar Group.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub cmdAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddGroup.Click
			'Add a group item to the collection of groups.
			Me.ultraExplorerBar1.Groups.Add()

			'Selects the new item as the item to view though the object property grid.
			Me.coGroups.SelectedIndex = Me.coGroups.Items.Count - 1
		End Sub

		''' <summary>
		''' Handles the removing of an Explorer Bar Group.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub cmdRemoveGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveGroup.Click
			'Only allows users to remove group if there is an existing group to remove.
			If Me.coGroups.SelectedIndex > - 1 Then
				' Removal goes through GroupRemoving, which can be cancelled from the event list.
				' If it proceeds, GroupRemoved reloads both combos and selects the first group.
				Me.ultraExplorerBar1.Groups.RemoveAt(Me.coGroups.SelectedIndex)
			End If
		End Sub

		''' <summary>
		''' Handles the Adding of an Explorer Bar Item.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub cmdAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddItem.Click
			'Only allows users to add an item if there is an existing group to add an item to.
			If Me.coGroups.SelectedIndex > - 1 Then

				'Adds an item to the selected group.
				Me.ultraExplorerBar1.Groups(Me.coGroups.SelectedIndex).Items.Add()

				'Selects the new item as the item to view though the object property grid.
				Me.coItems.SelectedIndex = Me.coItems.Items.Count - 1
			End If
		End Sub
		''' <summary>
		''' Handles the removing of an Explorer Bar Item.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub cmdRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveItem.Click
			'Only allows users to remove item if there is an existing/selected item to remove.
			If Me.coGroups.SelectedIndex > - 1 AndAlso Me.coItems.SelectedIndex > - 1 Then
				' ItemRemoved rebuilds coItems afterwards, so the selection falls back to the
				' first remaining item.
				Me.ultraExplorerBar1.Groups(Me.coGroups.SelectedIndex).Items.RemoveAt(Me.coItems.SelectedIndex)
			End If
		End Sub

		''' <summary>
		''' Handles the drop down list behavior for selecting the proper margins for different object in the UltraExplorerBar
		''' UI elements.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub coMargins_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coMargins.SelectedIndexChanged
			Me.RefreshMarginTrackBarValues()
			Me.RefreshMarginLabelValues()
		End Sub
		''' <summary>
		''' Handles the Resetting of margins back to the default -1 value to allow the control to play
		''' with margin ratios that stylize UI elements for a better look and feel on the Explorer Bar UI element.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub cmdResetMarginsToDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetMarginsToDefaults.Click
			' -1 is the trackbars' minimum, so the reset values can be shown. All four sides of
			' the selected object are reset.
			Dim margins As Margins = Me.GetSelectedMarginsObject()

			margins.Left = -1
			margins.Top = -1
			margins.Right = - 1
			margins.Bottom = - 1
			Me.RefreshMarginTrackBarValues()
			Me.RefreshMarginLabelValues()
		End Sub

		''' <summary>
		''' Handles different column spacing between columns.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub tbColumnSpacing_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbColumnSpacing.Scroll
			' Scroll fires only on mouse or keyboard moves, so setting Value in Form1_Load does
			' not run this.
			Me.ultraExplorerBar1.ColumnSpacing = Me.tbColumnSpacing.Value
		End Sub

		''' <summary>
		''' Handles different group spacing between columns.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub tbGroupSpacing_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGroupSpacing.Scroll
			Me.ultraExplorerBar1.GroupSpacing = Me.tbGroupSpacing.Value
		End Sub

		''' <summary>
		''' Handles the number of columns in which the groups are arranged.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub spinColumnCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spinColumnCount.ValueChanged
			' The spinner's range of 1 to 10 keeps the Decimal whole, so CInt loses nothing.
			Me.ultraExplorerBar1.ColumnCount = CInt(Me.spinColumnCount.Value)
		End Sub
		''' <summary>
		''' Handles the changing of an UltraExplorerBarGroup.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub coGroups2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coGroups2.SelectedIndexChanged
			If Me.coGroups2.SelectedIndex > - 1 Then
				' The designer gives the first and fourth groups a span of 2. A span outside the
				' spinner's range of 1 to 10 would throw. Setting Value raises ValueChanged, which
				' writes the same span back to the same group.
				Me.spinColumnsSpanned.Value = Me.ultraExplorerBar1.Groups(Me.coGroups2.SelectedIndex).ColumnsSpanned
			End If
		End Sub
		''' <summary>
		''' Handles Spanning the columns of the group.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub spinColumnsSpanned_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spinColumnsSpanned.ValueChanged
			If Me.coGroups2.SelectedIndex > - 1 Then
				' The coGroups2 index matches the Groups index because LoadGroups fills it in
				' collection order.
				Me.ultraExplorerBar1.Groups(Me.coGroups2.SelectedIndex).ColumnsSpanned = CInt(Me.spinColumnsSpanned.Value)
			End If
		End Sub

		''' <summary>
		''' Handles the clearing of the event log.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub cmdClearEventLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearEventLog.Click
			Me.lvEventLog.Items.Clear()
		End Sub

		''' <summary>
		''' Handles changes to the drop down containing different groupstyles for the Explorer Bar UI element.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub coGroupStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coGroupStyle.SelectedIndexChanged

			' The custom group style allows custom
			' controls to be placed in the group in lieu of the default 
			' expando style 'Items' display area. Ideally this value 
			' should be set in the OnInitializeGroup event
			If Me.coGroupStyle.SelectedIndex = 6 AndAlso Me.ultraExplorerBar1.Groups.Count > 0 Then
				' Groups(0) must exist here. The combo index is cast to GroupStyle, so this branch
				' runs for the seventh name in the combo. Group 0 gets its own style here, and the
				' control-wide style is set to the same value below.
				Me.ultraExplorerBar1.Groups(0).Settings.Style = CType(6, GroupStyle)
				Dim monthView As New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
				' The size is 300 by 200 pixels. The month view goes into group 0's container, the
				' area a custom-style group shows in place of items.
				monthView.Size = New System.Drawing.Size(300, 200)
				Me.ultraExplorerBar1.Groups(0).Container.Controls.Add(monthView)
			End If
			' In this case the combo box is a one-to-one match to the
			' GroupStyle enumeration
			'
			If Me.coGroupStyle.SelectedIndex > -1 Then
				' Cast from index to enum, which uses the same gap-free numbering assumption as
				' the other enum combos.
				Me.ultraExplorerBar1.GroupSettings.Style = CType(Me.coGroupStyle.SelectedIndex, GroupStyle)
			End If
		End Sub

		''' <summary>
		''' Handles the Left Margin track bar control which differently sets the left margin of the Explorer Bar UI element or the 
		''' other margin selections.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub tbLeftMargin_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLeftMargin.Scroll
			' The value goes straight into the selected Margins object. Only the labels need
			' refreshing, because the trackbar already holds the value; the other three margin
			' handlers work the same way.
			Me.GetSelectedMarginsObject().Left = Me.tbLeftMargin.Value
			Me.RefreshMarginLabelValues()
		End Sub
		''' <summary>
		''' Handles the Bottom Margin track bar control which differently sets the bottom margin of the Explorer Bar UI element or the 
		''' other margin selections.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub tbBottomMargin_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBottomMargin.Scroll
			Me.GetSelectedMarginsObject().Bottom = Me.tbBottomMargin.Value
			Me.RefreshMarginLabelValues()
		End Sub

		''' <summary>
		''' Handles the Right Margin track bar control which differently sets the right margin of the Explorer Bar UI element or the 
		''' other margin selections.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub tbRightMargin_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbRightMargin.Scroll
			Me.GetSelectedMarginsObject().Right = Me.tbRightMargin.Value
			Me.RefreshMarginLabelValues()
		End Sub

		''' <summary>
		''' Handles the Top Margin track bar control which differently sets the top margin of the Explorer Bar UI element or the 
		''' other margin selections.
		''' </summary>
		''' <param name="sender">The object that fired the event.</param>
		''' <param name="e">The event arguments.</param>
		Private Sub tbTopMargin_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTopMargin.Scroll
			Me.GetSelectedMarginsObject().Top = Me.tbTopMargin.Value
			Me.RefreshMarginLabelValues()
		End Sub

		Private Sub coUseLargeGroupHeaderImages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coUseLargeGroupHeaderImages.SelectedIndexChanged

			If coUseLargeGroupHeaderImages.SelectedIndex > - 1 Then
				' Cast from index to DefaultableBoolean, which relies on its names being listed in
				' value order from 0.
				ultraExplorerBar1.UseLargeGroupHeaderImages = CType(Me.coUseLargeGroupHeaderImages.SelectedIndex, DefaultableBoolean)
			End If
		End Sub

		Private Sub coAcceptsFocus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coAcceptsFocus.SelectedIndexChanged
			If coAcceptsFocus.SelectedIndex > - 1 Then
				ultraExplorerBar1.AcceptsFocus = CType(Me.coAcceptsFocus.SelectedIndex, DefaultableBoolean)
			End If
		End Sub

		Private Sub chkShowExpansionIndicators_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowExpansionIndicators.CheckedChanged

			' Unchecked sets an explicit False rather than Default.
			If Me.chkShowExpansionIndicators.Checked Then
				Me.ultraExplorerBar1.GroupSettings.ShowExpansionIndicator = DefaultableBoolean.True
			Else
				Me.ultraExplorerBar1.GroupSettings.ShowExpansionIndicator = DefaultableBoolean.False
			End If

		End Sub

		Private Sub chkShowNavigationArea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowNavigationArea.CheckedChanged
			Me.ultraExplorerBar1.NavigationOverflowButtonAreaVisible = Me.chkShowNavigationArea.Checked
		End Sub

#End Region ' Control Property Changed Event Handlers

#End Region ' Events

    End Class
End Namespace
