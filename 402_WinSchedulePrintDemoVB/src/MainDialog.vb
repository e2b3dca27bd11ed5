' An MDI parent form whose navigation pane mirrors and edits the UltraCalendarInfo of the active
' CalendarInfoDialog child: its owner list, first day of week, week rule and the all-day and
' recurring options. When a child is activated, the form moves its CalendarInfoChanged
' subscription to that child, caches it, and refills the pane from its calendar info. Edits in the
' pane are written back to the cached child's calendar info. The isInitializingCalInfo flag stops
' those write-backs while the pane is being filled from the model. Toolbar clicks close the form
' or show and hide the navigation pane and status bar.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports System.Globalization
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinEditors

Public Class MainDialog

    'This is the main form. It gets invoked when the application is started.
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New MainDialog())
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = "Infragistics UltraWinSchedule"
    End Sub

#Region "Private Member Vars"

    ' Cache the active calendar info dialog in case it has active changes that must be committed.
    Private calendarInfoMdiChild As CalendarInfoDialog

    ''' <summary>
    ''' Set only while RefreshCalendarInfoUI loads values into the controls, so their change
    ''' handlers do not write the same values back into the calendar info.
    ''' </summary>
    Private isInitializingCalInfo As Boolean = False

#End Region 'Private Member Vars

#Region "Overrides"

#Region "OnLoad"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        MyBase.OnLoad(e)

        ' Initialize cboFirstDayOfWeek with values.
        Dim value As Object
        ' The boxed enum values themselves become the items, so each handler can cast the combo's
        ' Value straight back to the enum type.
        For Each value In System.Enum.GetValues(GetType(Infragistics.Win.UltraWinSchedule.FirstDayOfWeek))
            cboFirstDayOfWeek.Items.Add(value)
        Next

        ' Initialize cboFirstWeekOfYear with values.
        For Each value In System.Enum.GetValues(GetType(CalendarWeekRule))
            cboFirstWeekOfYear.Items.Add(value)
        Next

        ' Create the first MDI child.
        Dim calendarInfoDialog As New CalendarInfoDialog()
        ' Showing the child makes it the active MDI child, which raises MdiChildActivate, and that
        ' handler hooks this child and fills the pane.
        calendarInfoDialog.MdiParent = Me
        calendarInfoDialog.Show()

        ' Runs after the child is shown, so ActiveMdiChild is available for styling its header
        ' label.
        InitializeControlsUsingOutlookColors()
    End Sub

#End Region

    Private Sub InitializeControlsUsingOutlookColors()
        Utilities.InitializeOutlookSplitterColor(Me.Controls)

        lblMyCalendars.BackColor = Infragistics.Win.Office2003Colors.TearawayStrip
        ' The cast assumes every MDI child is a CalendarInfoDialog; DirectCast throws for any
        ' other form type.
        If ActiveMdiChild IsNot Nothing Then
            Utilities.InitializeOutlookHeaderLabel(DirectCast(ActiveMdiChild, CalendarInfoDialog).HeaderLabel, _
             Me.expNavigator.Groups("Calendar"))
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the Office 2003 derived colours so the splitter, label and header follow a change
    ''' of system colours.
    ''' </summary>
    Protected Overrides Sub OnSystemColorsChanged(ByVal e As System.EventArgs)
        MyBase.OnSystemColorsChanged(e)

        Me.InitializeControlsUsingOutlookColors()
    End Sub

#End Region 'Overrides

#Region "Public Methods"

    ''' <summary>
    ''' Rebuilds the tree from scratch with one node per owner, keyed by the owner's Key so that
    ''' AfterCheck can find the owner again. If calInfo is Nothing, the tree is just left empty.
    ''' </summary>
    Public Sub InitializeTreeOwnerList(ByVal calInfo As UltraCalendarInfo)

        treCalendarList.Nodes.Clear()

        If calInfo IsNot Nothing Then
            Dim calOwner As Owner
            For Each calOwner In calInfo.Owners
                Dim newNode As UltraTreeNode = treCalendarList.Nodes.Add(calOwner.Key, calOwner.Name)

                If calOwner.IsUnassigned Then
                    newNode.Text = My.Resources.Unassigned
                End If

                ' The check box shows the owner's current Visible state.
                newNode.CheckedState = CInt(IIf(calOwner.Visible, CheckState.Checked, CheckState.Unchecked))
            Next

        End If


    End Sub

#End Region 'Public Methods

#Region "Calendar Tab Events"

    Private Sub MainDialog_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MdiChildActivate

        ' Unhook from the previously active calendar info.
        If calendarInfoMdiChild IsNot Nothing Then
            ' Unhooks the previous child so that only the active child's calendar info can trigger
            ' a refresh.
            RemoveHandler calendarInfoMdiChild.CalendarInfo.CalendarInfoChanged, AddressOf OnActiveCalendarInfoChanged
        End If

        ' Cache & hook into the calendar info object.
        calendarInfoMdiChild = DirectCast(ActiveMdiChild, CalendarInfoDialog)
        ' ActiveMdiChild is Nothing once no child is active, and the pane is then cleared below.
        If calendarInfoMdiChild IsNot Nothing Then
            AddHandler calendarInfoMdiChild.CalendarInfo.CalendarInfoChanged, AddressOf OnActiveCalendarInfoChanged
        End If

        ' Update the ui to resemble that of the current calendar info.
        RefreshCalendarInfoUI()
    End Sub

    Private Sub RefreshCalendarInfoUI()

        isInitializingCalInfo = True

        Dim calInfo As UltraCalendarInfo = Nothing
        If calendarInfoMdiChild IsNot Nothing Then
            calInfo = calendarInfoMdiChild.CalendarInfo
        End If

        InitializeTreeOwnerList(calInfo)

        ' With no calendar info, the controls are blanked and the Options group is disabled so
        ' they cannot write to a missing child.
        If calInfo Is Nothing Then
            cboFirstDayOfWeek.Value = Nothing
            cboFirstWeekOfYear.Value = Nothing
            chkAllowAllDayEvents.Checked = False
            chkAllowRecurringAppointments.Checked = False
            expNavigator.Groups("Options").Enabled = False
        Else
            cboFirstDayOfWeek.Value = calInfo.FirstDayOfWeek
            cboFirstWeekOfYear.Value = calInfo.WeekRule
            chkAllowAllDayEvents.Checked = calInfo.AllowAllDayEvents
            chkAllowRecurringAppointments.Checked = calInfo.AllowRecurringAppointments
            expNavigator.Groups("Options").Enabled = True
        End If

        isInitializingCalInfo = False
    End Sub

    Private Sub OnActiveCalendarInfoChanged(ByVal sender As Object, ByVal e As CalendarInfoChangedEventArgs)
        ' Only a change to the Owners collection rebuilds the pane; other property changes are
        ' ignored. The TypeOf test guards the cast, because PropId may be an object of another
        ' type.
        If TypeOf e.PropChangeInfo.PropId Is PropertyIds AndAlso CType(e.PropChangeInfo.PropId, PropertyIds) = PropertyIds.Owners Then
            RefreshCalendarInfoUI()
        End If
    End Sub

    Private Sub treCalendarList_AfterCheck(ByVal sender As Object, ByVal e As NodeEventArgs) Handles treCalendarList.AfterCheck
        'apply the newly-checked state to the owner
        Dim calOwner As Owner = DirectCast(ActiveMdiChild, CalendarInfoDialog).CalendarInfo.Owners(e.TreeNode.Key)
        ' The node key matches the owner key because InitializeTreeOwnerList built the node from
        ' it.
        calOwner.Visible = e.TreeNode.CheckedState = CheckState.Checked
        ' A visible owner's node takes that owner's working-hour slot back colour; a hidden
        ' owner's node goes back to Color.Empty, the default.
        e.TreeNode.Override.NodeAppearance.BackColor = CType(IIf(calOwner.Visible, calOwner.WorkingHourTimeSlotAppearance.BackColor, Color.Empty), System.Drawing.Color)

    End Sub

    ''' <summary>
    ''' Space toggles all selected nodes together. If any of them is unchecked, all become checked;
    ''' otherwise all become unchecked. For example, with two checked and one unchecked, all three
    ''' end up checked, and with all three checked, all end up unchecked.
    ''' </summary>
    Private Sub treCalendarList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles treCalendarList.KeyDown
        If e.KeyCode = Keys.Space AndAlso treCalendarList.SelectedNodes.Count > 0 Then

            Dim check As Boolean = False
            Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode
            For Each node In treCalendarList.SelectedNodes
                If node.CheckedState <> CheckState.Checked Then
                    check = True
                    Exit For
                End If
            Next

            For Each node In treCalendarList.SelectedNodes
                node.CheckedState = CInt(IIf(check, CheckState.Checked, CheckState.Unchecked))
            Next

            ' Marking the key handled keeps the tree from also applying its own Space handling to
            ' the nodes just set.
            e.Handled = True
        End If

    End Sub

    Private Sub cboFirstDayOfWeek_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFirstDayOfWeek.ValueChanged
        ' Depending on the order of which the UI was initialized
        ' we could be setting the CalendarInfo.FirstDayOfWeek which 
        ' will in turn set the selected cal info's FirstDayOfWeek
        ' before we wanted it changed.
        '
        If isInitializingCalInfo = False Then
            ' Writes through to the cached child, whose calendar info raises its own change
            ' notifications.
            calendarInfoMdiChild.CalendarInfo.FirstDayOfWeek = DirectCast(cboFirstDayOfWeek.Value, Infragistics.Win.UltraWinSchedule.FirstDayOfWeek)
        End If
    End Sub

    Private Sub cboFirstWeekOfYear_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFirstWeekOfYear.ValueChanged
        If (isInitializingCalInfo = False) Then
            ' The same guard as above keeps the loaded week rule from being reassigned during a
            ' refresh.
            calendarInfoMdiChild.CalendarInfo.WeekRule = CType(cboFirstWeekOfYear.Value, CalendarWeekRule)
        End If
    End Sub

    Private Sub chkAllowAllDayEvents_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAllowAllDayEvents.CheckedChanged
        If isInitializingCalInfo = False Then
            ' Takes the value from the sender editor. The flag check skips the echo while the pane
            ' is being filled.
            calendarInfoMdiChild.CalendarInfo.AllowAllDayEvents = CType(sender, UltraCheckEditor).Checked
        End If
    End Sub

    Private Sub chkAllowRecurringAppointments_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAllowRecurringAppointments.CheckedChanged
        If isInitializingCalInfo = False Then
            calendarInfoMdiChild.CalendarInfo.AllowRecurringAppointments = CType(sender, UltraCheckEditor).Checked
        End If
    End Sub

#End Region 'Calendar Tab Events

#Region "Toolbar event handlers"

    ''' <summary>
    ''' Tools are identified by their Key; any other key is ignored.
    ''' </summary>
    Private Sub tbMain_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles tbMain.ToolClick
        Select Case e.Tool.Key
            Case "ExitApplication"
                Me.Close()
            Case "ShowNavigationPane"
                ' The tool's checked state drives visibility, and the splitter is hidden together
                ' with the navigator so no empty divider is left behind.
                Dim isChecked As Boolean = Utilities.IsToolChecked(e.Tool)
                Me.expNavigator.Visible = isChecked
                splitterExplorerBar.Visible = isChecked

            Case "ShowStatusBar"
                sbMain.Visible = Utilities.IsToolChecked(e.Tool)
        End Select
    End Sub

#End Region 'Toolbar event handlers

End Class
