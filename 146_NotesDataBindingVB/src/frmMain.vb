' Loads employee records from an XML file into a DataSet and binds that data to a schedule
' component. Each LastName becomes an owner key, and each row's Notes text becomes a note dated
' today. The data is shown in a week view, a month view and a grid. Load calls Initialize, which
' styles the headers, binds owners and then notes, fills the two option sets and attaches the
' grid. Picking an owner hides all other owners, makes the chosen one active in both views and
' scrolls the grid to its row. Selecting a single note activates the grid row with the same
' EmployeeID. All three bindings share the DataSet, which is built once on first use.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frmMain
    ''' <summary>
    ''' Stays Nothing until EmployeesDataSet is first read, so the grid and both calendar bindings
    ''' all receive the same instance.
    ''' </summary>
    Private _employeesDataSet As DataSet = Nothing

    <STAThread()>
    Public Shared Sub Main()
        Dim Form1 As Form = New frmMain

        Application.Run(Form1)
    End Sub

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Called once from Load. Owner and note bindings use the same LastName column, which links
    ''' each note to its employee's owner.
    ''' </summary>
    Private Sub Initialize()
        Me.lblHeader1.Text = My.Resources.Resources.Calendar

        Dim leftAppearance As New Infragistics.Win.Appearance
        leftAppearance.ForeColor = Color.White
        leftAppearance.BackColor = Infragistics.Win.Office2003Colors.OutlookNavPaneCurrentGroupHeaderGradientLight
        leftAppearance.BackColor2 = Infragistics.Win.Office2003Colors.OutlookNavPaneCurrentGroupHeaderGradientDark
        leftAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        ' The clone is taken before the font and alignment settings, so the right header shares
        ' only the colors and gradient, not the 13pt bold Arial font.
        Dim rightAppearance As Infragistics.Win.Appearance = CType(leftAppearance.Clone(), Infragistics.Win.Appearance)

        leftAppearance.FontData.Name = "Arial"
        leftAppearance.FontData.SizeInPoints = 13
        leftAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        leftAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

        rightAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        rightAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        rightAppearance.FontData.SizeInPoints = 10

        lblHeader1.Appearance = leftAppearance
        lblHeader2.Appearance = rightAppearance
        splitter1.BackColor = Infragistics.Win.Office2003Colors.OutlookNavPaneLabelItemGradientDark
        splitter2.BackColor = Infragistics.Win.Office2003Colors.OutlookNavPaneLabelItemGradientDark
        Dim dividerAppearance As New Infragistics.Win.Appearance
        dividerAppearance.BackColor = Infragistics.Win.Office2003Colors.OutlookNavPaneLabelItemGradientLight
        dividerAppearance.BackColor2 = Infragistics.Win.Office2003Colors.OutlookNavPaneLabelItemGradientDark
        dividerAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        dividerAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        lblDivider1.Appearance = dividerAppearance
        lblDivider2.Appearance = dividerAppearance

        optControls.Items.Clear()
        optControls.Items.Add(ultraWeekView1, "UltraWeekView")
        optControls.Items.Add(ultraMonthViewSingle1, "UltraMonthViewSingle")
        ' optControls_ValueChanged handles this value by docking and showing the week view and
        ' hiding the month view.
        optControls.Value = ultraWeekView1

        ultraWeekView1.OwnerDisplayStyle = Infragistics.Win.UltraWinSchedule.OwnerDisplayStyle.Separate
        ultraMonthViewSingle1.OwnerDisplayStyle = Infragistics.Win.UltraWinSchedule.OwnerDisplayStyle.Separate
        ultraWeekView1.ShowOwnerHeader = Infragistics.Win.DefaultableBoolean.False
        ultraMonthViewSingle1.ShowOwnerHeader = Infragistics.Win.DefaultableBoolean.False

        SetDataBindingsForOwners()
        SetDataBindingsForNotes()

        ' Hidden so that the loop below offers only the owners created from employee rows.
        ultraCalendarInfo1.Owners.UnassignedOwner.Visible = False

        optOwners.Items.Clear()
        Dim i As Integer
        For i = 0 To ultraCalendarInfo1.VisibleOwners.Count - 1
            Dim o As Infragistics.Win.UltraWinSchedule.Owner = ultraCalendarInfo1.VisibleOwners.Item(i)
            optOwners.Items.Add(o, o.Name)
        Next i

        ' If the table has no rows, no owner is preselected and the header and grid are not synced
        ' here.
        If ultraCalendarInfo1.VisibleOwners.Count > 0 Then
            optOwners.Value = ultraCalendarInfo1.VisibleOwners(0)
        End If

        grdData.DataSource = EmployeesDataSet
    End Sub

    Private Sub SetDataBindingsForNotes()
        ultraCalendarInfo1.DataBindingsForNotes.BindingContextControl = Me
        ultraCalendarInfo1.DataBindingsForNotes.DataSource = EmployeesDataSet
        ultraCalendarInfo1.DataBindingsForNotes.DateMember = "Date"
        ultraCalendarInfo1.DataBindingsForNotes.DescriptionMember = "Notes"
        ultraCalendarInfo1.DataBindingsForNotes.DataKeyMember = "EmployeeID"
        ultraCalendarInfo1.DataBindingsForNotes.OwnerKeyMember = "LastName"
    End Sub

    Private Sub SetDataBindingsForOwners()
        ' Clears the owners before binding. The loop then looks up each bound owner by its
        ' LastName key to set a display name. Rows that share a last name share one owner, and the
        ' later row's name wins: "Ann Lee" then "Bob Lee" leaves owner "Lee" named "Bob Lee".
        ultraCalendarInfo1.Owners.Clear()
        ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        ultraCalendarInfo1.DataBindingsForOwners.KeyMember = "LastName"
        ultraCalendarInfo1.DataBindingsForOwners.DataSource = EmployeesDataSet

        Dim dt As DataTable = EmployeesDataSet.Tables(0)
        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            Dim dr As DataRow = dt.Rows(i)
            Dim lastName As String = CStr(dr("LastName"))
            Dim firstName As String = CStr(dr("FirstName"))

            ultraCalendarInfo1.Owners(lastName).Name = firstName & " " & lastName
        Next i
    End Sub

    ''' <summary>
    ''' On first access, reads Employees.Xml from the parent of the startup folder. For example, a
    ''' startup path of ...\App\bin reads ...\App\Employees.Xml. Only table 0 is used afterwards.
    ''' </summary>
    Private ReadOnly Property EmployeesDataSet() As DataSet
        Get
            If _employeesDataSet Is Nothing Then
                _employeesDataSet = New DataSet
                Dim dir As IO.DirectoryInfo = IO.Directory.GetParent(Application.StartupPath)
                Dim fs = New IO.FileStream(dir.FullName & "\Employees.Xml", IO.FileMode.Open, IO.FileAccess.Read)
                _employeesDataSet.ReadXml(fs)
                fs.Close()

                ' Add the Date column to the DataTable
                _employeesDataSet.Tables(0).Columns.Add("Date", GetType(System.DateTime))
                Dim i As Integer
                For i = 0 To _employeesDataSet.Tables(0).Rows.Count - 1
                    _employeesDataSet.Tables(0).Rows(i).Item("Date") = System.DateTime.Today
                Next i
            End If

            Return _employeesDataSet
        End Get
    End Property
#End Region

#Region "Event Handlers"

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Initialize()

    End Sub

    Private Sub ultraCalendarInfo1_AfterActiveDayChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles ultraCalendarInfo1.AfterActiveDayChanged

        ' Uses the week view's active owner even while the month view is shown.
        ' optOwners_ValueChanged gives both views the same owner, so the header text matches
        ' either view.
        If Not e.Day Is Nothing AndAlso Not ultraWeekView1.ActiveOwner Is Nothing Then
            Dim headerText As String = ultraWeekView1.ActiveOwner.Name & " - " & e.Day.Date.ToLongDateString()
            Me.lblHeader2.Text = headerText
        End If

    End Sub

    Private Sub optControls_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optControls.ValueChanged

        If optControls.Value Is ultraWeekView1 Then
            ultraWeekView1.Dock = DockStyle.Fill
            ultraWeekView1.Visible = True
            ultraMonthViewSingle1.Visible = False
        ElseIf optControls.Value Is ultraMonthViewSingle1 Then
            ultraMonthViewSingle1.Dock = DockStyle.Fill
            ultraMonthViewSingle1.Visible = True
            ultraWeekView1.Visible = False
        End If

    End Sub

    Private Sub optOwners_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOwners.ValueChanged

        Dim i As Integer

        ' Hides every owner and then shows only the chosen one, so the views display only that
        ' employee's notes.
        For i = 0 To ultraCalendarInfo1.Owners.Count - 1
            ultraCalendarInfo1.Owners(i).Visible = False
        Next i

        Dim owner As Infragistics.Win.UltraWinSchedule.Owner = CType(optOwners.Value, Infragistics.Win.UltraWinSchedule.Owner)
        owner.Visible = True
        ultraMonthViewSingle1.ActiveOwner = owner
        ultraWeekView1.ActiveOwner = owner
        Dim headerText As String
        Dim dateValue As Date

        ' Falls back to today when no day is active, which matches the date given to every row.
        If Not ultraCalendarInfo1.ActiveDay Is Nothing Then
            dateValue = ultraCalendarInfo1.ActiveDay.Date
        Else
            dateValue = System.DateTime.Today
        End If

        headerText = owner.Name & " - " & dateValue.ToLongDateString()

        lblHeader2.Text = headerText

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each row In grdData.Rows
            ' Owner keys are last names, so rows are matched on the LastName text. Each matching
            ' row is scrolled into view in turn, so with duplicate last names the last match ends
            ' up visible.
            If row.Cells("LastName").Text = owner.Key Then
                grdData.ActiveRowScrollRegion.ScrollRowIntoView(row)
            End If
        Next row

    End Sub

    Private Sub ultraCalendarInfo1_AfterSelectedNotesChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCalendarInfo1.AfterSelectedNotesChange

        ' Only a single selected note is mirrored in the grid. An empty or multiple selection
        ' leaves the grid unchanged.
        If ultraCalendarInfo1.SelectedNotes.Count = 1 Then
            Dim note As Infragistics.Win.UltraWinSchedule.Note = ultraCalendarInfo1.SelectedNotes(0)
            Dim i As Integer
            For i = 0 To grdData.Rows.Count - 1
                Dim row As UltraGridRow = grdData.Rows(i)
                ' DataKey holds the EmployeeID bound through DataKeyMember. The first row with
                ' that EmployeeID becomes active and selected, and the loop stops there.
                If row.GetCellValue(grdData.DisplayLayout.Bands(0).Columns("EmployeeID")) = note.DataKey Then
                    grdData.ActiveRow = row
                    grdData.ActiveRow.Selected = True
                    Exit For
                End If
            Next i
        End If

    End Sub

    Private Sub grdData_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdData.InitializeLayout
        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        ' Hides every column first, so any column in the XML beyond the five listed below stays
        ' hidden.
        For Each col In e.Layout.Bands(0).Columns
            col.Hidden = True
        Next col
        e.Layout.Bands(0).Columns("EmployeeID").Hidden = False
        e.Layout.Bands(0).Columns("EmployeeID").Width = 75
        e.Layout.Bands(0).Columns("LastName").Hidden = False
        e.Layout.Bands(0).Columns("LastName").Width = 75
        e.Layout.Bands(0).Columns("FirstName").Hidden = False
        e.Layout.Bands(0).Columns("FirstName").Width = 75
        e.Layout.Bands(0).Columns("Notes").Hidden = False
        e.Layout.Bands(0).Columns("Notes").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Notes").Width = 300
        e.Layout.Bands(0).Columns("Date").Hidden = False

        ' A 50-pixel minimum row height leaves room for the multiline Notes cells.
        e.Layout.Override.MinRowHeight = 50

        ' Single row selection fits the note handler, which selects one matching row.
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
    End Sub

#End Region

End Class
