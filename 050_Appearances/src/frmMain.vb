''' <summary>
''' Main form of the sample. It shows one calendar control, chosen by ControlType before the form
''' loads. Beside it is a tree of that control's appearance objects, and a right-click menu works on
''' the item under the mouse.
''' </summary>
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'These tree node objects are used to check a selected node from our tree.  They are 
    'compared against the selected node.
    Private m_RootNode As System.Windows.Forms.TreeNode

    'These are the tree nodes for the first level of our hierarchy
    Private m_CalendarLookNode As System.Windows.Forms.TreeNode
    Private m_ControlAppearance As System.Windows.Forms.TreeNode

    'These are the tree nodes for the calendarLook (components)

    'Day level nodes
    Private m_DayNode, _
     m_DayAppearance, _
     m_DayHeaderAppearance, _
     m_AlternateMonthDayAppearance, _
     m_AlternateMonthDayHeaderAppearance, _
     m_ActiveDayAppearance, _
     m_SelectedDayAppearance As System.Windows.Forms.TreeNode

    'Header level nodes
    Private m_HeaderNode, _
     m_DayOfWeekHeaderAppearance, _
     m_WeekHeaderAppearance As System.Windows.Forms.TreeNode

    Private m_WeekAppearance As System.Windows.Forms.TreeNode

    'Activity level nodes
    Private m_ActivityNode, _
     m_AppointmentAppearance, _
     m_HolidayAppearance, _
     m_NoteAppearance, _
     m_SelectedAppointmentAppearance, _
     m_SelectedHolidayAppearance, _
     m_SelectedNoteAppearance As System.Windows.Forms.TreeNode

    'Scrollbar Nodes
    Private m_ScrollbarLookNode, _
     m_ScrollbarLookAppearance, _
     m_ScrollbarLookButtonAppearance, _
     m_ScrollbarLookThumbAppearance, _
     m_ScrollbarLookTrackAppearance As System.Windows.Forms.TreeNode


    'Variables to keep track of what we've right-clicked on
    Private m_DayContext As Infragistics.Win.UltraWinSchedule.Day
    ''' <summary>
    ''' These context fields are set only by a right-click. They stay valid until the next
    ''' right-click, which clears them first.
    ''' </summary>
    Private m_WeekContext As Infragistics.Win.UltraWinSchedule.Week
    Private m_DayOfWeekContext As Infragistics.Win.UltraWinSchedule.DayOfWeek
    ''' <summary>
    ''' Typed as Object because it holds whichever Appointment, Holiday or Note was found under the
    ''' last right-click. Each menu handler converts it back to the type it expects.
    ''' </summary>
    Private m_ActivityContext As Object

    ''' <summary>
    ''' UltraMonthViewSingle is 0, so a form whose ControlType is never set shows the month view.
    ''' </summary>
    Public Enum ControlTypeEnum As Integer
        UltraMonthViewSingle
        UltraWeekView
    End Enum

    Private m_ControlType As ControlTypeEnum

    ''' <summary>
    ''' WithEvents means the MouseDown handler follows whichever control is assigned here. Assigning
    ''' another control moves the handler to it.
    ''' </summary>
    Private WithEvents m_UltraControl As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingleBase

    Private m_strControlName As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Instantiate a GetStyleLibrary object and call the GetIsl method to get
        'the path of the Style Library file (isl) on the machine
        Dim oStyleLibrary As New GetStyleLibrary
        Dim strStylePath As String = oStyleLibrary.GetIsl()
        'Load the selected theme
        Infragistics.Win.AppStyling.StyleManager.Load(strStylePath)

        'Initialize the calendar control
        If m_ControlType = ControlTypeEnum.UltraMonthViewSingle Then
            ' InitializeControl must run before PopulateTree. The tree tags read
            ' m_UltraControl.CalendarLook, which is only attached there.
            Me.InitializeControl(Me.UltraMonthViewSingle1)
            m_strControlName = "UltraMonthViewSingle"

            'For consistency with the other samples, let's demo the WeekHeader.
            'This demo is also true for the UltraMonthView.
            'Note:  The UltraMonthView is the only control to support WeekHeader display.
            Me.UltraMonthViewSingle1.WeekHeaderDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekHeaderDisplayStyle.AllWeeks
        Else
            Me.InitializeControl(Me.UltraWeekView1)
            m_strControlName = "UltraWeekView"
        End If

        Me.Text = My.Resources.AppearancesSample & m_strControlName

        'Initialize the treeview control
        Me.InitializeTreeViewProps()

        'Populate the treeview
        Me.PopulateTree()

    End Sub 'Form_Load

    Private Sub PopulateTree()

        With Me.trvHierarchy

            'clear our tree
            .Nodes.Clear()

            'add our root level node
            m_RootNode = .Nodes.Add(My.Resources.AppearanceHierarchy)

            'add our second level nodes
            m_ControlAppearance = m_RootNode.Nodes.Add(My.Resources.ControlLevelAppearance)
            m_CalendarLookNode = m_RootNode.Nodes.Add(My.Resources.UltraCalendarLookComponent)

            'add our DayArea related nodes
            m_DayNode = m_CalendarLookNode.Nodes.Add(My.Resources.DayArea)

            ' The check compares the exact runtime type name, so a subclass of either control
            ' matches neither branch. This node is added before DayAppearance so it is listed
            ' first under the day area.
            If m_UltraControl.GetType().ToString() = "Infragistics.Win.UltraWinSchedule.UltraWeekView" Then
                Me.m_WeekAppearance = m_DayNode.Nodes.Add(My.Resources.WeekAppearance)
            End If

            m_DayAppearance = m_DayNode.Nodes.Add("DayAppearance")
            m_ActiveDayAppearance = m_DayAppearance.Nodes.Add("ActiveDayAppearance")
            m_SelectedDayAppearance = m_DayAppearance.Nodes.Add("SelectedDayAppearance")

            'add the header node, this node is the parent node for the 'DayOfWeekHeaderAppearance' and 'WeekHeaderAppearance'
            'NOTE: Only the UltraMonthView has these two nodes
            If m_UltraControl.GetType().ToString() = "Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle" Then


                m_HeaderNode = m_CalendarLookNode.Nodes.Add(My.Resources.HeaderArea)

                m_DayOfWeekHeaderAppearance = m_HeaderNode.Nodes.Add("DayOfWeekHeaderAppearance")
                m_WeekHeaderAppearance = m_HeaderNode.Nodes.Add("WeekHeaderAppearance")
            End If
            'Activities related nodes
            m_ActivityNode = m_CalendarLookNode.Nodes.Add(My.Resources.Activities)

            'Scrollbar Nodes
            m_ScrollbarLookNode = m_CalendarLookNode.Nodes.Add("ScrollbarLook")
            ' A Nothing tag marks a grouping node, which double-click ignores. The scrollbar
            ' children get their tags here instead of in ConfigureTree.
            m_ScrollbarLookNode.Tag = Nothing
            m_ScrollbarLookAppearance = m_ScrollbarLookNode.Nodes.Add("Appearance")
            m_ScrollbarLookAppearance.Tag = m_UltraControl.CalendarLook.ScrollBarLook.Appearance
            m_ScrollbarLookButtonAppearance = m_ScrollbarLookNode.Nodes.Add("ButtonAppearance")
            m_ScrollbarLookButtonAppearance.Tag = m_UltraControl.CalendarLook.ScrollBarLook.ButtonAppearance
            m_ScrollbarLookThumbAppearance = m_ScrollbarLookNode.Nodes.Add("ThumbAppearance")
            m_ScrollbarLookThumbAppearance.Tag = m_UltraControl.CalendarLook.ScrollBarLook.ThumbAppearance
            m_ScrollbarLookTrackAppearance = m_ScrollbarLookNode.Nodes.Add("TrackAppearance")
            m_ScrollbarLookTrackAppearance.Tag = m_UltraControl.CalendarLook.ScrollBarLook.TrackAppearance

        End With

        'Finish off our day level nodes
        m_DayHeaderAppearance = m_DayAppearance.Nodes.Add("DayHeaderAppearance")
        ' AlternateMonthDayAppearance is created only for the month view. ConfigureTree tags it
        ' only when the node exists.
        If m_UltraControl.GetType().ToString() = "Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle" Then
            m_AlternateMonthDayAppearance = m_DayAppearance.Nodes.Add("AlternateMonthDayAppearance")
        End If

        'Finish off our activity level nodes
        m_AppointmentAppearance = m_ActivityNode.Nodes.Add("AppointmentAppearance")
        m_SelectedAppointmentAppearance = m_AppointmentAppearance.Nodes.Add("SelectedAppointmentAppearance")
        m_HolidayAppearance = m_ActivityNode.Nodes.Add("HolidayAppearance")
        m_SelectedHolidayAppearance = m_HolidayAppearance.Nodes.Add("SelectedHolidayAppearance")
        m_NoteAppearance = m_ActivityNode.Nodes.Add("NoteAppearance")
        m_SelectedNoteAppearance = m_NoteAppearance.Nodes.Add("SelectedNoteAppearance")

        'set each node object with the corresponding Infragistics object.  This object will be
        'used to populate the property grid at node selection.
        Call Me.ConfigureTree()

    End Sub
    ''' <summary>
    ''' Links each node to the appearance object that double-click opens for editing. The tags refer
    ''' to objects on the shared UltraCalendarLook1, so edits show on the control at once. Nodes
    ''' that are optional for the current control type are tagged only when they were created.
    ''' </summary>
    Private Sub ConfigureTree()

        'first level nodes
        m_CalendarLookNode.Tag = Me.UltraCalendarLook1
        m_ControlAppearance.Tag = Me.m_UltraControl.Appearance
        'Tag our Controls' root level node
        m_DayNode.Tag = Nothing
        m_DayAppearance.Tag = m_UltraControl.CalendarLook.DayAppearance
        m_DayHeaderAppearance.Tag = m_UltraControl.CalendarLook.DayHeaderAppearance
        If Not m_AlternateMonthDayAppearance Is Nothing Then
            m_AlternateMonthDayAppearance.Tag = m_UltraControl.CalendarLook.AlternateMonthDayAppearance
        End If

        m_ActiveDayAppearance.Tag = m_UltraControl.CalendarLook.ActiveDayAppearance
        m_SelectedDayAppearance.Tag = m_UltraControl.CalendarLook.SelectedDayAppearance
        If Not m_HeaderNode Is Nothing Then
            m_HeaderNode.Tag = Nothing
        End If
        If Not m_DayOfWeekHeaderAppearance Is Nothing Then
            m_DayOfWeekHeaderAppearance.Tag = m_UltraControl.CalendarLook.DayOfWeekHeaderAppearance
        End If
        If Not m_WeekHeaderAppearance Is Nothing Then
            m_WeekHeaderAppearance.Tag = m_UltraControl.CalendarLook.WeekHeaderAppearance
        End If

        If Not m_WeekAppearance Is Nothing Then
            m_WeekAppearance.Tag = m_UltraControl.CalendarLook.WeekAppearance
        End If

        m_ActivityNode.Tag = Nothing
        m_AppointmentAppearance.Tag = m_UltraControl.CalendarLook.AppointmentAppearance
        m_SelectedAppointmentAppearance.Tag = m_UltraControl.CalendarLook.SelectedAppointmentAppearance
        m_HolidayAppearance.Tag = m_UltraControl.CalendarLook.HolidayAppearance
        m_SelectedHolidayAppearance.Tag = m_UltraControl.CalendarLook.SelectedHolidayAppearance
        m_NoteAppearance.Tag = m_UltraControl.CalendarLook.NoteAppearance
        m_SelectedNoteAppearance.Tag = m_UltraControl.CalendarLook.SelectedNoteAppearance

        ' The tree is fully expanded so every appearance node is visible without clicking.
        Me.trvHierarchy.ExpandAll()
    End Sub
    Private Sub InitializeTreeViewProps()

        With Me.trvHierarchy
            .LabelEdit = False
            .ShowLines = True
            .ShowPlusMinus = True
            .ShowRootLines = True
            .Sorted = False
        End With
    End Sub


    ''' <summary>
    ''' Opens the appearance editor for the node under the cursor. It does nothing when no node is
    ''' there or the node's tag is Nothing.
    ''' </summary>
    Private Sub trvHierarchy_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles trvHierarchy.DoubleClick
        Dim pnt As Point, nodClicked As System.Windows.Forms.TreeNode
        Dim appearanceForm As frmAppearance

        'copy the mouse position
        pnt = System.Windows.Forms.Cursor.Position

        'convert it to client coordinate
        pnt = trvHierarchy.PointToClient(pnt)

        'get the node at those coordinates, if any
        nodClicked = trvHierarchy.GetNodeAt(pnt)

        'ensure we have a node, and that there is an object in the tag.
        'If no object is tagged, the node clicked is the 'hierarchy node.  In this case,
        'don't open a form.
        If nodClicked Is Nothing Then
            Exit Sub
        ElseIf nodClicked.Tag Is Nothing Then
            Exit Sub
        End If

        'create an instance of frmAppearance
        appearanceForm = New frmAppearance

        'Call the ShowMe method of the form.  Pass the tag of the node
        'which contains the instance of the Infragistics appearance object.
        'Also, pass the string that will be displayed in the top left group box.
        'This will provide the user with a description of the current appearance
        'object.
        appearanceForm.ShowMe(nodClicked.Tag, nodClicked.Text)


    End Sub

    ''' <summary>
    ''' Shows a description of the selected node in txtDescription. Any node whose text matches no
    ''' case leaves the box empty.
    ''' </summary>
    Private Sub trvHierarchy_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvHierarchy.AfterSelect
        'Here we simply populate a string variable with a description relating to the
        'current node.    Once this string is set, we show it in the description box to provide
        'a more appealing UI.

        Dim strDescription As String = String.Empty
        Dim strParamName As String = e.Node.Text

        ' Nodes are told apart by their text. Each literal here must match the text given in
        ' PopulateTree, and each resource case must match the resource used to add that node.
        ' "Appearance" here is the scrollbar child node, since no other node has that text.
        Select Case strParamName

            Case My.Resources.AppearanceHierarchy
                strDescription = String.Format(My.Resources.AppearanceHierarchyDescription, m_strControlName)

                'UltraCalendarLook Group Box
            Case My.Resources.UltraCalendarLookComponent
                strDescription = My.Resources.UltraCalendarLookComponentDescription

                'Control Appearance Group Box
            Case My.Resources.ControlLevelAppearance
                strDescription = String.Format(My.Resources.ControlLevelAppearanceDescription, m_strControlName)

                'First level of Day under UltraCalendarLook
            Case My.Resources.DayArea
                strDescription = String.Format(My.Resources.DayAreaDescription, m_strControlName)

            Case "DayAppearance"
                strDescription = My.Resources.DayAppearanceDescription

            Case "DayHeaderAppearance"
                strDescription = My.Resources.DayHeaderAppearanceDescription

            Case "AlternateMonthDayAppearance"
                strDescription = My.Resources.AlternateMonthDayAppearanceDescription

            Case "ActiveDayAppearance"
                strDescription = My.Resources.ActiveDayAppearanceDescription

            Case "SelectedDayAppearance"
                strDescription = My.Resources.SelectedDayAppearanceDescription
                'First level of Header under UltraCalendarLook
            Case My.Resources.HeaderArea
                strDescription = String.Format(My.Resources.HeaderAreaDescription, m_strControlName)

            Case "DayOfWeekHeaderAppearance"
                strDescription = My.Resources.DayOfWeekHeaderAppearanceDescription

            Case "WeekHeaderAppearance"
                strDescription = My.Resources.WeekHeaderAppearanceDescription

                'First level of Activities under UltraCalendarLook
            Case My.Resources.Activities
                strDescription = My.Resources.ActivitiesDescription

            Case "AppointmentAppearance"
                strDescription = My.Resources.AppointmentAppearanceDescription

            Case "HolidayAppearance"
                strDescription = My.Resources.HolidayAppearanceDescription

            Case "NoteAppearance"
                strDescription = My.Resources.NoteAppearanceDescription

            Case "SelectedAppointmentAppearance"
                strDescription = My.Resources.SelectedAppointmentAppearanceDescription

            Case "SelectedHolidayAppearance"
                strDescription = My.Resources.SelectedHolidayAppearanceDescription

            Case "SelectedNoteAppearance"
                strDescription = My.Resources.SelectedNoteAppearanceDescription

            Case My.Resources.WeekAppearance
                strDescription = My.Resources.WeekAppearanceDescription

            Case "ScrollbarLook"
                strDescription = My.Resources.ScrollbarLookDescription

            Case "Appearance"
                strDescription = My.Resources.AppearanceDescription

            Case "ButtonAppearance"
                strDescription = My.Resources.ButtonAppearanceDescription

            Case "ThumbAppearance"
                strDescription = My.Resources.ThumbAppearanceDescription

            Case "TrackAppearance"
                strDescription = My.Resources.TrackAppearanceDescription

        End Select

        'Show the description of the current node
        Me.txtDescription.Text = strDescription

    End Sub

    ''' <summary>
    ''' Every item starts disabled on each right-click. The hit tests below then enable only the
    ''' items that apply to what lies under the mouse.
    ''' </summary>
    Private Sub DisableAllContextMenuItems()
        mnuAddAppointment.Enabled = False
        mnuAddHoliday.Enabled = False
        mnuAddNote.Enabled = False

        mnuAppointmentAppearance.Enabled = False
        mnuDayAppearance.Enabled = False
        mnuDayHeaderAppearance.Enabled = False
        mnuDayOfWeekHeaderAppearance.Enabled = False
        mnuDayOfWeekAppearance.Enabled = False

        mnuHolidayAppearance.Enabled = False
        mnuNoteAppearance.Enabled = False
        mnuWeekAppearance.Enabled = False
        mnuWeekHeaderAppearance.Enabled = False
    End Sub

    ''' <summary>
    ''' Cleared on each right-click so a handler never acts on an item from an earlier click.
    ''' </summary>
    Private Sub NullifyAllContextObjects()
        Me.m_ActivityContext = Nothing
        Me.m_DayContext = Nothing
        Me.m_WeekContext = Nothing
        Me.m_DayOfWeekContext = Nothing
    End Sub

    'Initialize a month view control with the appropriate Calendar components
    Private Sub InitializeControl(ByVal control As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingleBase)

        'Hide both controls
        UltraMonthViewSingle1.Visible = False
        UltraWeekView1.Visible = False

        ' Assigning this WithEvents field attaches the MouseDown handler to the chosen control.
        m_UltraControl = control

        'Initialize the selected control
        Me.m_UltraControl.Visible = True
        Me.m_UltraControl.Dock = DockStyle.Fill
        ' Both controls share one UltraCalendarInfo and one UltraCalendarLook, so added items and
        ' appearance changes go to those shared components.
        Me.m_UltraControl.CalendarInfo = Me.UltraCalendarInfo1
        Me.m_UltraControl.CalendarLook = Me.UltraCalendarLook1
        ' This matches the designer, where mnuViewStyle_Office2003 starts checked.
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003
    End Sub

#Region " Context Menu Handlers "

#Region " Add Context Menu Handlers "
    'The following methods add items to the respective calendar item collections
    Private Sub mnuAddAppointment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddAppointment.Click
        ' Precondition: m_DayContext is set. The add items are enabled only when the last
        ' right-click found a day.
        Me.m_UltraControl.CalendarInfo.Appointments.Add(Me.m_DayContext.Date, My.Resources.AppointmentOf & Me.m_DayContext.Date.ToString("d"))
    End Sub
    Private Sub mnuAddHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddHoliday.Click
        Me.m_UltraControl.CalendarInfo.Holidays.Add(Me.m_DayContext.Date, My.Resources.HolidayOf & Me.m_DayContext.Date.ToString("d"))
    End Sub
    Private Sub mnuAddNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddNote.Click
        Me.m_UltraControl.CalendarInfo.Notes.Add(Me.m_DayContext.Date, My.Resources.NotesOf & Me.m_DayContext.Date.ToString("d"))
    End Sub
#End Region

    'Show the appearance of each CalendarLook object.  We pass the appearance object of the
    'right-clicked item to the appearance form.  Also, we are using the same form to display the
    'appearance for each CalendarLook object.

#Region "CalendarLook Appearance Functionality"
    Private Sub mnuWeekAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWeekAppearance.Click
        Dim fAppearance As New frmAppearance
        ' Week looks are looked up by week number and year together. The same week number in two
        ' years gives two different looks.
        Dim wklk As Infragistics.Win.UltraWinSchedule.WeekLook = Me.m_UltraControl.CalendarLook.GetWeekLook(Me.m_WeekContext.WeekNumber, Me.m_WeekContext.Year.YearNumber)
        fAppearance.ShowMe(wklk.DayAppearance, My.Resources.AppearanceForWeekOf & Me.m_WeekContext.WeekNumber)
    End Sub

    Private Sub mnuDayAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayAppearance.Click
        Dim fAppearance As New frmAppearance
        Dim dlk As Infragistics.Win.UltraWinSchedule.DayLook = Me.m_UltraControl.CalendarLook.GetDayLook(Me.m_DayContext.Date, True)
        fAppearance.ShowMe(dlk.Appearance, My.Resources.AppearanceFor & Me.m_DayContext.Date.ToString("d"))
    End Sub
    Private Sub mnuDayHeaderAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayHeaderAppearance.Click
        Dim fAppearance As New frmAppearance
        Dim dlk As Infragistics.Win.UltraWinSchedule.DayLook = Me.m_UltraControl.CalendarLook.GetDayLook(Me.m_DayContext.Date, True)
        fAppearance.ShowMe(dlk.HeaderAppearance, My.Resources.HeaderAppearanceFor & Me.m_DayContext.Date.ToString("d"))
    End Sub

    Private Sub mnuDayOfWeekAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayOfWeekAppearance.Click
        Dim fAppearance As New frmAppearance
        ' Day-of-week looks are indexed by DayOfTheWeek, so a change here applies to that weekday
        ' in every week.
        Dim dowlk As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = Me.m_UltraControl.CalendarLook.DaysOfWeekLook(Me.m_DayOfWeekContext.DayOfTheWeek)
        fAppearance.ShowMe(dowlk.Appearance, My.Resources.AppearanceFor & Me.m_DayOfWeekContext.LongDescriptionResolved)
    End Sub
    Private Sub mnuDayOfWeekHeaderAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayOfWeekHeaderAppearance.Click
        Dim fAppearance As New frmAppearance
        Dim dowlk As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = Me.m_UltraControl.CalendarLook.DaysOfWeekLook(Me.m_DayOfWeekContext.DayOfTheWeek)
        fAppearance.ShowMe(dowlk.HeaderAppearance, My.Resources.AppearanceFor & Me.m_DayOfWeekContext.LongDescriptionResolved)
    End Sub

    Private Sub mnuWeekHeaderAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWeekHeaderAppearance.Click
        Dim fAppearance As New frmAppearance
        Dim wklk As Infragistics.Win.UltraWinSchedule.WeekLook = Me.m_UltraControl.CalendarLook.GetWeekLook(Me.m_WeekContext.WeekNumber, Me.m_WeekContext.Year.YearNumber)
        fAppearance.ShowMe(wklk.HeaderAppearance, My.Resources.AppearanceForWeekOf & Me.m_WeekContext.FirstDate.ToString("d"))
    End Sub

    Private Sub mnuAppointmentAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppointmentAppearance.Click
        Dim fAppearance As New frmAppearance
        ' Precondition: m_ActivityContext holds an Appointment. The implicit conversion from
        ' Object throws InvalidCastException for any other type.
        Dim appt As Infragistics.Win.UltraWinSchedule.Appointment = Me.m_ActivityContext

        fAppearance.ShowMe(appt.Appearance, My.Resources.AppearanceForAppointment & appt.Subject & "'")
    End Sub
    Private Sub mnuHolidayAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHolidayAppearance.Click
        Dim fAppearance As New frmAppearance
        ' Precondition: m_ActivityContext holds a Holiday. The conversion from Object throws
        ' otherwise.
        Dim holi As Infragistics.Win.UltraWinSchedule.Holiday = Me.m_ActivityContext

        fAppearance.ShowMe(holi.Appearance, My.Resources.AppearanceForHoliday & holi.Name & "'")
    End Sub
    Private Sub mnuNoteAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNoteAppearance.Click
        Dim fAppearance As New frmAppearance
        ' Precondition: m_ActivityContext holds a Note. The conversion from Object throws
        ' otherwise.
        Dim note As Infragistics.Win.UltraWinSchedule.Note = Me.m_ActivityContext

        fAppearance.ShowMe(note.Appearance, My.Resources.AppearanceForNote & note.Description & "'")
    End Sub

    ''' <summary>
    ''' On a right-click, works out which calendar items lie under the mouse, records them and shows
    ''' the menu. Other buttons are ignored. The hit tests use e.X and e.Y, which are relative to
    ''' the control.
    ''' </summary>
    Private Sub m_UltraControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_UltraControl.MouseDown

        'ptMouse represents the Point object on which the mouse was right clicked.
        Dim ptMouse As Point

        'Since the test for object type is inexpensive - we simply iterate through each calendar component 
        'testing for the existence of an object on the clicked point.

        If (e.Button = MouseButtons.Right) = True Then

            'Get the point on which the mouse was clicked
            ptMouse = New Point(e.X, e.Y)

            'set all context menu items to disabled
            DisableAllContextMenuItems()

            'set all of our context objects to null so that we have fresh information when 
            'our context menu is shown
            NullifyAllContextObjects()

            'Enable the menu item related to our current context

            'Once we have verified that a component is right-clicked - the matching context 
            'object will be set to the component in question - in this case, the component is the 
            'appointment, holiday, note, day, dayOfWeek or week

            'get an appointment at the location clicked
            Dim appt As Infragistics.Win.UltraWinSchedule.Appointment = Me.m_UltraControl.GetAppointmentFromPoint(e.X, e.Y)
            'test to see if we got an appointment
            If Not appt Is Nothing Then
                ' An item is enabled only when its context field is also set. The handler reads
                ' that field when the item is chosen.
                Me.mnuAppointmentAppearance.Enabled = True
                Me.m_ActivityContext = appt
            End If

            'get a holiday at the location clicked
            Dim holiday As Infragistics.Win.UltraWinSchedule.Holiday = Me.m_UltraControl.GetHolidayFromPoint(e.X, e.Y)
            'test to see if we got an holiday
            If Not holiday Is Nothing Then
                Me.mnuHolidayAppearance.Enabled = True
                ' Each hit overwrites m_ActivityContext. When activities overlap, the order of
                ' these three checks decides which one is kept.
                Me.m_ActivityContext = holiday
            End If

            'get a note at the location clicked
            Dim note As Infragistics.Win.UltraWinSchedule.Note = Me.m_UltraControl.GetNoteFromPoint(e.X, e.Y)
            'test to see if we got a note
            If Not note Is Nothing Then
                Me.mnuNoteAppearance.Enabled = True
                Me.m_ActivityContext = note
            End If

            'get a week at the location clicked
            Dim week As Infragistics.Win.UltraWinSchedule.Week = Me.m_UltraControl.GetWeekFromPoint(e.X, e.Y)
            'test to see if we got a week
            If Not week Is Nothing Then
                Me.mnuWeekAppearance.Enabled = True
                ' The week header item is enabled only for the month view. This matches the tree,
                ' which lists WeekHeaderAppearance only for that control.
                If Me.ControlType = ControlTypeEnum.UltraMonthViewSingle Then mnuWeekHeaderAppearance.Enabled = True
                Me.m_WeekContext = week
            End If

            'get a day at the location clicked
            Dim day As Infragistics.Win.UltraWinSchedule.Day = Me.m_UltraControl.GetDayFromPoint(e.X, e.Y)
            'test to see if we got a day
            If Not day Is Nothing Then
                Me.mnuDayAppearance.Enabled = True
                Me.mnuDayHeaderAppearance.Enabled = True
                Me.mnuAddAppointment.Enabled = True
                Me.mnuAddHoliday.Enabled = True
                Me.mnuAddNote.Enabled = True

                ' One day hit enables both the day appearance items and the three add items, since
                ' all of them use m_DayContext.
                Me.m_DayContext = day
            End If

            'get a dayOfWeek at the location clicked
            Dim dayOfWeek As Infragistics.Win.UltraWinSchedule.DayOfWeek = Me.m_UltraControl.GetDayOfWeekFromPoint(e.X, e.Y)
            'test to see if we got a dayOfWeek
            If Not dayOfWeek Is Nothing Then
                ' The day-of-week header item is offered only for the month view, like the header
                ' nodes in the tree.
                If Me.ControlType = ControlTypeEnum.UltraMonthViewSingle Then mnuDayOfWeekHeaderAppearance.Enabled = True
                Me.mnuDayOfWeekAppearance.Enabled = True
                Me.m_DayOfWeekContext = dayOfWeek
            End If

            ' ptMouse is in the control's own coordinates, so the menu is shown relative to
            ' m_UltraControl, not the form.
            ContextMenu1.Show(Me.m_UltraControl, ptMouse)
        End If

    End Sub

#End Region

#End Region

#Region "Demo Details"
    ''' <summary>
    ''' Must be set before the form loads. Form1_Load reads it once to pick the control, and the
    ''' MouseDown handler reads it to gate the header items.
    ''' </summary>
    Public Property ControlType() As ControlTypeEnum
        Get
            Return m_ControlType
        End Get
        Set(ByVal Value As ControlTypeEnum)
            m_ControlType = Value
        End Set
    End Property
#End Region

    Private Sub mnuViewStyle_Standard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewStyle_Standard.Click
        ' The two view style items act as a pair, so exactly one stays checked.
        mnuViewStyle_Office2003.Checked = False
        mnuViewStyle_Standard.Checked = True

        ' The style is set on the shared UltraCalendarLook1, so it applies to whichever control is
        ' shown.
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Standard
    End Sub

    Private Sub mnuViewStyle_Office2003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewStyle_Office2003.Click
        mnuViewStyle_Office2003.Checked = True
        mnuViewStyle_Standard.Checked = False

        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003


    End Sub
End Class
