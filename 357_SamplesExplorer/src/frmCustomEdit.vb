Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
Public Class frmCustomEdit
    Implements ISamplesBase

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If owner IsNot Nothing Then Me.Owner = owner
        Me.Show()
        Me.CancelButton = Me.btnTitle
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As System.String
        Get
            Return "This sample demonstrates how to position another control over a cell in " & _
                    "the Ultragrid."
        End Get
    End Property

    Public ReadOnly Property SampleName() As System.String
        Get
            Return "Custom Edit Controls"
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Dim strAddPath As String = "\Previews\grid.png"
            ' The file is read on every call. A missing file makes Image.FromFile throw.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & strAddPath)
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Extensibility
        End Get
    End Property


    ''' <summary>
    ''' The SpacePorts value list must exist before DataSource is set, because binding raises
    ''' InitializeLayout, which looks the list up by key.
    ''' </summary>
    Private Sub frmCustomEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set Up our Value List that has the Spacports names for
        'ArrivalSpacePort and DepartureSpacePort Columns

        Me.PopulateSpacePortsValueList()
        Me.gridCustomEdit.Text = ""


        'load SpaceFlights data 
        Me.gridCustomEdit.DataSource = New SpaceFlightsData("").SpaceFlights

        'structure for transparency(Image Alpha Blending)
        Me.gridCustomEdit.AlphaBlendMode = AlphaBlendMode.Disabled

        'setup cboSpaceports
        Me.cboSpaceports.Visible = False
        Me.cboSpaceports.DataSource = New SpaceFlightsData("").SpacePorts

        Me.cboSpaceports.DisplayMember = "Name"
        Me.cboSpaceports.ValueMember = "ID"

        'setup dtpDate
        Me.dtpDate.Format = DateTimePickerFormat.Time
        Me.dtpDate.Visible = False


    End Sub
    Private Sub gridCustomEdit_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridCustomEdit.InitializeLayout
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("SpacelineID").Hidden = True
            .Columns("FlightNumber").Hidden = True
            .Columns("Status").Hidden = True

            ' set a width for the Departure and Arrival Spacepots columns
            ' so we can see the Name value
            .Columns("DepartureSpaceportID").Width = 150
            .Columns("ArrivalSpaceportID").Width = 150

            ' Setup the ValueList and the Column Style for the 
            ' Departure and Arrival Spacepots columns
            .Columns("DepartureSpaceportID").ValueList = _
                Me.gridCustomEdit.DisplayLayout.ValueLists("SpacePorts")
            .Columns("ArrivalSpaceportID").ValueList = _
                Me.gridCustomEdit.DisplayLayout.ValueLists("SpacePorts")

            ' Plain edit style, so the grid offers no drop-down of its own. The overlay combo
            ' supplies the choice.
            .Columns("DepartureSpaceportID").Style = ColumnStyle.Edit
            .Columns("ArrivalSpaceportID").Style = ColumnStyle.Edit

            .Columns("DepartureDate").Format = "MM/dd/yyyy"
            .Columns("ArrivalDate").Format = "MM/dd/yyyy"

        End With ' e.Layout.Band(0)

        With e.Layout.Override
            .RowAppearance.BackColorAlpha = Alpha.Transparent
            ' Alternate rows get the same transparent setting, so banding doesn't hide the
            ' background.
            .RowAlternateAppearance = .RowAppearance

            .CellAppearance.BackColorAlpha = Alpha.UseAlphaLevel
            ' An alpha level of 150 out of 255 leaves cells about 59% opaque, so a background
            ' image shows through.
            .CellAppearance.AlphaLevel = 150

            .HeaderAppearance.AlphaLevel = 150
            .HeaderAppearance.BackColorAlpha = Alpha.UseAlphaLevel
        End With
    End Sub

    Private Sub gridCustomEdit_BeforeEnterEditMode(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gridCustomEdit.BeforeEnterEditMode

        'if we are going to be in edit mode, find out if we are on the ArrivalSpacePortID
        'or DepartureSpacePortID. if we are, get the UIElement that contains the cell we are going
        'to edit. 

        'Get the activecell
        Dim ugc As UltraGridCell
        ugc = Me.gridCustomEdit.ActiveCell

        'Get the UIElement for the active Cell
        Dim uiBase As UIElement = Nothing
        Dim uiCell As CellUIElement = Nothing

        If ugc Is Nothing Then Exit Sub

        uiBase = ugc.GetUIElement(Me.gridCustomEdit.ActiveRowScrollRegion, Me.gridCustomEdit.ActiveColScrollRegion)
        ' GetUIElement yields Nothing when the cell isn't shown in the active scroll regions. Then
        ' e.Cancel stays False and the grid's own editor opens instead.
        If uiBase Is Nothing Then Exit Sub

        uiCell = CType(uiBase, Infragistics.Win.UltraWinGrid.CellUIElement)
        If uiCell Is Nothing Then Exit Sub

        'Get the size information from the UIElement and use this 
        'information to position and size the Edit Control
        Dim xPos As Integer = uiCell.RectInsideBorders.Location.X + Me.gridCustomEdit.Location.X
        ' The cell rectangle is in the grid's own coordinates, but the editors belong to the form,
        ' so the grid's live Location is added. For example, a cell at (40, 10) in a grid at (5,
        ' 167) puts the editor at (45, 177). RectInsideBorders keeps the grid lines visible around
        ' it.
        Dim yPos As Integer = uiCell.RectInsideBorders.Location.Y + Me.gridCustomEdit.Location.Y
        Dim width As Integer = uiCell.RectInsideBorders.Width
        Dim height As Integer = uiCell.RectInsideBorders.Height

        'Check to see if we are in a column that we want to put an Edit Control over
        If ugc.Column.Key = "DepartureSpaceportID" Or ugc.Column.Key = "ArrivalSpaceportID" Then

            'set bounds to the current size of the UIElement, and load an 
            'EditControl for this column
            Me.cboSpaceports.SetBounds(xPos, yPos, width, height)

            ' If this raises SelectedIndexChanged, the handler writes the same ID back into the
            ' cell.
            Me.cboSpaceports.SelectedValue = ugc.Value
            Me.cboSpaceports.Visible = True
            Me.cboSpaceports.Focus()
            ' Cancelling stops the grid's own editor from opening, so the combo is the only editor
            ' over the cell.
            e.Cancel = True
        End If

        'We basically got too lazy to put datetime in the SpaceFlights Sample Data
        'so we will use our layer of abstraction and convert the string to 
        'a datetime value and put the object in our DateTimePicker
        If ugc.Column.Key = "ETD" Or ugc.Column.Key = "ETA" Then
            'set bounds to the current size of the UIElement, and load an 
            'EditControl for this column
            Me.dtpDate.SetBounds(xPos, yPos, width, height)

            'convert our date string from SpaceFlights into an estimated date/time
            'from today
            Dim departureHead As Date
            Dim departureDatetoday As Date


            'get just the time from the Text value 
            departureHead = CType(ugc.Value, Date)
            'add this information to today's date
            departureDatetoday = New Date(2001, 1, 1, departureHead.Hour, departureHead.Minute, 0)

            'set the date/time to the value of the cell, make it visible, and receive focus
            Me.dtpDate.Value = departureDatetoday
            Me.dtpDate.Visible = True
            Me.dtpDate.Focus()

            'Handle within our DateTimePicker is we are in Edit Mode
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' This runs whenever the active cell changes, including a Tab from an overlay. Hiding here
    ''' means an overlay never outlives the cell it edits.
    ''' </summary>
    Private Sub gridCustomEdit_BeforeCellDeactivate(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gridCustomEdit.BeforeCellDeactivate
        'whenever we change rows, hide our EDit Control
        Me.cboSpaceports.Visible = False
        Me.dtpDate.Visible = False
    End Sub

    Private Sub PopulateSpacePortsValueList()
        'check to see if we already created a 'SpacePorts' list. 
        'You can see this list in the layout and find it so we don't wind up
        'adding about 200 lists if the person toggles in and out of the sample a lot    
        If Me.gridCustomEdit.DisplayLayout.ValueLists.Exists("SpacePorts") Then
            Exit Sub
        End If

        Dim m_ValueList As Infragistics.Win.ValueList

        'create our value list, let's call it SpacePorts just for the sake
        'or originality
        m_ValueList = Me.gridCustomEdit.DisplayLayout.ValueLists.Add("SpacePorts")

        'get the SpacePorts Table from our SpaceFlight Data
        Dim m_spacePortsData As New SpaceFlightsData("")
        Dim m_spacePortsDatTable As DataTable
        m_spacePortsDatTable = m_spacePortsData.SpacePorts

        Dim i As Integer

        ' Each item stores the ID as data and the Name as display text. The column keeps IDs and
        ' shows names. An empty table gives an empty list.
        For i = 0 To m_spacePortsDatTable.Rows.Count - 1
            'add the value list of SpacePort
            m_ValueList.ValueListItems.Add(m_spacePortsDatTable.Rows(i).Item("ID"), _
                                           CStr(m_spacePortsDatTable.Rows(i).Item("Name")))
        Next i
    End Sub

    ''' <summary>
    ''' Tab is marked handled so the combo doesn't move focus itself. The grid moves to the next
    ''' cell, or the previous one with Shift, which hides this combo through BeforeCellDeactivate.
    ''' Key codes are 27 for Escape, 113 for F2 and 9 for Tab.
    ''' </summary>
    Private Sub cboSpaceports_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSpaceports.KeyDown
        If Me.gridCustomEdit.ActiveCell Is Nothing Then
            Exit Sub
        End If

        'get the status key's state
        Dim isControl, isShift As Boolean
        isControl = e.Control
        isShift = e.Shift

        Select Case e.KeyValue
            Case 27       'escape  - exit edit mode and prevent the ultragrid from processing the key 
                Me.gridCustomEdit.PerformAction(UltraGridAction.ExitEditMode, isShift, isControl)

                'This is the only way we can tell that the DropDown was closed vs, say escape
                'exiting edit mode
                Me.cboSpaceports.Visible = False
            Case 113      'f2      - enter edit mode
                Me.gridCustomEdit.PerformAction(UltraGridAction.EnterEditMode, isShift, isControl)
            Case 9              ' tab key

                'perform the same function within our data editor
                Me.gridCustomEdit.PerformAction(UltraGridAction.NextCellByTab, isShift, isControl)

                'mark the key as handled, so it will not be processed by the
                'DateTimePicker 
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' SelectedValue is the spaceport ID, matching what the column stores. Binding the list in Load
    ''' can raise this before any cell is active.
    ''' </summary>
    Private Sub cboSpaceports_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSpaceports.SelectedIndexChanged
        If Me.gridCustomEdit.ActiveCell Is Nothing Then Exit Sub
        Me.gridCustomEdit.ActiveCell.Value = Me.cboSpaceports.SelectedValue

    End Sub

    Private Sub dtpDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged
        'need to check for an active cell b/c we can get the ValueChanged event 
        'when there is no activecell. This can occur if we set the
        'value of the DateTimePicker after, say, tabbing off of a control,
        'and if this control was the first control, we'll be generating this
        'event before we are ready for it. So we need to trap for this
        If Me.gridCustomEdit.ActiveCell Is Nothing Then Exit Sub
        ' The cell gets a string in the current culture's long time format, not a Date. In en-US,
        ' 14:35 becomes "2:35:00 PM". Setting Value when the picker opens can also raise this
        ' event, which rewrites the cell in that format.
        Me.gridCustomEdit.ActiveCell.Value = Me.dtpDate.Value.ToLongTimeString()
    End Sub

    Private Sub frmCustomEdit_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' A minimized window reports a size too small to lay the grid out in.
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If

        ' The grid sits 1 px below the panel, with 30 px trimmed from the outer window size. A
        ' 640x480 window with a 112 px panel gives a grid at (0, 113) sized 610x337. The editor
        ' offsets read the grid's Location, so they follow this move.
        Me.gridCustomEdit.SetBounds(0, Panel1.Height + 1, _
                Me.Width - 30, Me.Height - (Panel1.Height + 1) - 30)
    End Sub

    Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged

        If Me.chkEnableAlphaBlending.Checked = True Then
            'load background graphic to appearance
            Dim strFile As String = clsSamplesPath.GraphicsPath
            With Me.gridCustomEdit.DisplayLayout.Appearance
                .ImageBackground = Image.FromFile(strFile + "/Backgrounds/nasa_saturn_montage.jpg")
                .ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Form
                .ImageBackgroundStyle = ImageBackgroundStyle.Tiled
            End With ' Me.gridCustomEdit.DisplayLayout.Appearance

            'turn alpha blending on
            Me.gridCustomEdit.AlphaBlendMode = AlphaBlendMode.Standard
        Else
            'turn it back off again
            Me.gridCustomEdit.AlphaBlendMode = AlphaBlendMode.Disabled

            'get rid of image (no need to have it hanging around taking up memory)
            Dim oldImage As Image = Me.gridCustomEdit.DisplayLayout.Appearance.ImageBackground
            Me.gridCustomEdit.DisplayLayout.Appearance.ImageBackground = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If

    End Sub

    Private Sub dtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDate.KeyDown
        If Me.gridCustomEdit.ActiveCell Is Nothing Then
            Return
        End If

        'get the status key's state
        Dim isControl, isShift As Boolean
        isControl = e.Control
        isShift = e.Shift

        Select Case e.KeyValue

            Case 27       'escape  - exit edit mode and prevent the ultragrid from processing the key 
                Me.gridCustomEdit.PerformAction(UltraGridAction.ExitEditMode, isShift, isControl)
                Me.dtpDate.Visible = False
            Case 113      'f2      - enter edit mode
                Me.gridCustomEdit.PerformAction(UltraGridAction.EnterEditMode, isShift, isControl)
            Case 9              ' tab key

                'perform the same function within our data editor
                Me.gridCustomEdit.PerformAction(UltraGridAction.NextCellByTab, isShift, isControl)

                'mark the key as handled, so it will not be processed by the
                'DateTimePicker 
                e.Handled = True


        End Select

    End Sub

    Private Sub cboSpaceports_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSpaceports.Leave
        ' Focus returns to the grid so keyboard navigation carries on there.
        Me.gridCustomEdit.Focus()
    End Sub

    Private Sub dtpDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDate.Leave
        Me.gridCustomEdit.Focus()
    End Sub

    Private Sub lblDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDescription.Click

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' An overlay's bounds are worked out only when editing starts. After a scroll, a column move
    ''' or a resize, the cell moves but the overlay does not, so it is hidden rather than left over
    ''' the wrong cell.
    ''' </summary>
    Private Sub HideEditControls()
        Me.cboSpaceports.Visible = False
        Me.dtpDate.Visible = False
    End Sub

    Private Sub gridCustomEdit_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles gridCustomEdit.AfterColPosChanged
        Me.HideEditControls()
    End Sub

    Private Sub gridCustomEdit_AfterColRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ColScrollRegionEventArgs) Handles gridCustomEdit.AfterColRegionScroll
        Me.HideEditControls()
    End Sub

    Private Sub gridCustomEdit_AfterColRegionSize(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ColScrollRegionEventArgs) Handles gridCustomEdit.AfterColRegionSize
        Me.HideEditControls()
    End Sub

    Private Sub gridCustomEdit_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles gridCustomEdit.AfterRowRegionScroll
        Me.HideEditControls()
    End Sub

    Private Sub gridCustomEdit_AfterRowRegionSize(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles gridCustomEdit.AfterRowRegionSize
        Me.HideEditControls()
    End Sub

    Private Sub gridCustomEdit_AfterRowResize(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles gridCustomEdit.AfterRowResize
        Me.HideEditControls()
    End Sub

    Private Sub frmCustomEdit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Closing is cancelled and the form hidden, so the same instance can be shown again
        ' through ShowMe with its state kept.
        e.Cancel = True
        Me.Visible = False
    End Sub

End Class
End Namespace
