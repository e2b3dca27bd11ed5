' Loads employee records from an XML file into a DataSet and binds that one DataSet to a grid and
' to a calendar info component. Each employee becomes a calendar owner keyed by last name, and
' each employee's Notes text becomes a note dated today. The Load handler applies a theme and sets
' up the form, then builds owners, notes, the owner option set and the grid source in that order.
' Choosing an owner option selects the matching grid row, clicking a grid cell makes the matching
' owner active in the week and month views, and selecting one note selects the grid row whose
' EmployeeID matches that note.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class NotesDataBinding
    Inherits Form

    ''' <summary>
    ''' Handlers are attached after InitializeComponent so that every control they reference already
    ''' exists.
    ''' </summary>
    Sub New()
        Me.InitializeComponent()
        AddHandler Load, AddressOf Form1Load
        AddHandler ultraGrid1.InitializeLayout, AddressOf ultraGrid1_InitializeLayout
        AddHandler optOwners.ValueChanged, AddressOf optOwners_ValueChanged
        AddHandler ultraCalendarInfo1.AfterSelectedNotesChange, AddressOf ultraCalendarInfo1_AfterSelectedNotesChange
        AddHandler ultraGrid1.ClickCell, AddressOf ultraGrid1_ClickCell
    End Sub


#Region "Properties"
    ''' <summary>
    ''' Cache for EmployeesDataSet; it stays Nothing until the property is first read.
    ''' </summary>
    Private _employeesDataSet As DataSet
    ''' <summary>
    ''' Builds the DataSet on first read and returns the cached instance afterwards, so the grid,
    ''' owner bindings and note bindings all share one table.
    ''' </summary>
    Public ReadOnly Property EmployeesDataSet() As DataSet
        Get
            If Not _employeesDataSet Is Nothing Then
                Return _employeesDataSet
            End If

            _employeesDataSet = New DataSet()

            ' The XML is looked up in a Data folder reached from the parent of the startup folder;
            ' FileMode.Open throws if the file is missing.
            Dim currentDir As DirectoryInfo = Directory.GetParent(Application.StartupPath)
            Dim fsXML As New FileStream(currentDir.FullName + "\..\Data\Employees.xml", FileMode.Open, FileAccess.Read)
            _employeesDataSet.ReadXml(fsXML)
            fsXML.Close()

            ' The note bindings need a DateMember, so a Date column is added and every row is
            ' stamped with today's date, which places every note on the current day.
            _employeesDataSet.Tables(0).Columns.Add("Date", GetType(DateTime))

            For index As Integer = 0 To _employeesDataSet.Tables(0).Rows.Count - 1
                _employeesDataSet.Tables(0).Rows(index)("Date") = DateTime.Today
            Next index

            Return _employeesDataSet
        End Get
    End Property

#End Region



#Region "Event Handlers"

    ''' <summary>
    ''' Owners and notes must be bound before InitializeOwners fills the option set from
    ''' VisibleOwners.
    ''' </summary>
    Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Initialize some form properties such as the sample description and title.
        Using themeStream As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' GetTheme may return Nothing, and in that case the default styling is kept.
            If Not themeStream Is Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
            End If
        End Using

        Me.InitializeForm()
        Me.InitializeOwners()
    End Sub

#Region "UltraGrid Events"

    ''' <summary>
    ''' Runs when the grid receives its data source; it shows only five columns, on one band laid
    ''' out horizontally.
    ''' </summary>
    Private Sub ultraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        e.Layout.ViewStyleBand = ViewStyleBand.Horizontal
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect

        ' Make all columns invisible
        Dim columns As ColumnEnumerator = e.Layout.Bands(0).Columns.GetEnumerator()
        ' Every column is hidden first so that any column in the XML that is not named below stays
        ' out of view.
        While columns.MoveNext
            columns.Current.Hidden = True
        End While

        e.Layout.Bands(0).Columns("EmployeeID").Hidden = False
        e.Layout.Bands(0).Columns("EmployeeID").Width = 75

        e.Layout.Bands(0).Columns("LastName").Hidden = False
        e.Layout.Bands(0).Columns("LastName").Width = 75

        e.Layout.Bands(0).Columns("FirstName").Hidden = False
        e.Layout.Bands(0).Columns("FirstName").Width = 75

        e.Layout.Bands(0).Columns("Notes").Hidden = False
        e.Layout.Bands(0).Columns("Notes").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Notes").Width = 300

        ' Date keeps its default width; the ResizeAllColumns auto-fit then scales all visible
        ' widths to fit the grid.
        e.Layout.Bands(0).Columns("Date").Hidden = False

        ' The 50-pixel minimum row height gives the multi-line Notes cells room to show several
        ' lines.
        e.Layout.Override.MinRowHeight = 50
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
    End Sub

#End Region

#Region "Option Events"

    ''' <summary>
    ''' Option items are the Owner objects themselves, as added in InitializeOwners, so TryCast
    ''' recovers the owner, and Nothing means no item is selected.
    ''' </summary>
    Private Sub optOwners_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim selectedOwner As Owner = TryCast(optOwners.Value, Owner)
        If selectedOwner Is Nothing Then
            Exit Sub
        End If
        ' The owner is made visible before it becomes the active owner of both views.
        selectedOwner.Visible = True

        Me.MonthViewSingle1.ActiveOwner = selectedOwner
        Me.WeekView1.ActiveOwner = selectedOwner

        ' Find the corresponding row, scroll it into view and select it.
        Dim rows As RowEnumerator = ultraGrid1.Rows.GetEnumerator()
        While rows.MoveNext
            Dim row As UltraGridRow = rows.Current
            ' Rows are matched by LastName text because owners are keyed by last name; Exit Sub
            ' stops at the first match.
            If row.Cells("LastName").Text = selectedOwner.Key Then
                ultraGrid1.ActiveRowScrollRegion.ScrollRowIntoView(row)
                row.Selected = True
                row.Activate()
                ' ActiveDay moves to the day of the first note in the calendar info's Notes;
                ' because every row is stamped with today's date, that day is today.
                If selectedOwner.CalendarInfo.Notes.Count > 0 Then
                    Dim firstNote As Note = selectedOwner.CalendarInfo.Notes(0)
                    Me.ultraCalendarInfo1.ActiveDay = firstNote.[Day]
                End If
                Exit Sub
            End If
        End While
    End Sub

#End Region

#Region "UltraCalendarInfo Events"

    ''' <summary>
    ''' Runs only when exactly one note is selected; with zero or several selected notes the grid is
    ''' left unchanged.
    ''' </summary>
    Private Sub ultraCalendarInfo1_AfterSelectedNotesChange(ByVal sender As Object, ByVal e As EventArgs)
        ' Check if a note is selected
        If ultraCalendarInfo1.SelectedNotes.Count <> 1 Then
            Exit Sub
        End If

        ' Select the corresponding row
        Dim selectedNote As Note = ultraCalendarInfo1.SelectedNotes(0)

        Dim rows As RowEnumerator = ultraGrid1.Rows.GetEnumerator()
        While rows.MoveNext
            Dim row As UltraGridRow = rows.Current

            ' The comparison uses Is, so it matches the row whose EmployeeID cell value is the
            ' same object as the note's DataKey, which the note bindings fill from EmployeeID.
            If row.GetCellValue(ultraGrid1.DisplayLayout.Bands(0).Columns("EmployeeID")) Is selectedNote.DataKey Then
                ultraGrid1.ActiveRow = row
                ultraGrid1.ActiveRow.Selected = True
                Exit Sub
            End If
        End While
    End Sub

#End Region

#Region "UltraGrid Events"

    ''' <summary>
    ''' A click in any cell of a row activates the owner whose key equals that row's LastName; the
    ''' loop does not stop at a match.
    ''' </summary>
    Private Sub ultraGrid1_ClickCell(ByVal sender As Object, ByVal e As ClickCellEventArgs)
        ' Display the corresponding calendar
        Dim ownerKey As String = e.Cell.Row.Cells("LastName").Text

        Dim owners As OwnersCollection.OwnerEnumerator = Me.ultraCalendarInfo1.Owners.GetEnumerator()
        While owners.MoveNext
            Dim calendarOwner As Owner = owners.Current
            If (calendarOwner.Key = ownerKey) Then
                calendarOwner.Visible = True

                Me.MonthViewSingle1.ActiveOwner = calendarOwner
                Me.WeekView1.ActiveOwner = calendarOwner

                If calendarOwner.CalendarInfo.Notes.Count > 0 Then
                    Dim firstNote As Note = calendarOwner.CalendarInfo.Notes(0)
                    Me.ultraCalendarInfo1.ActiveDay = firstNote.[Day]
                End If
            End If
        End While
    End Sub

#End Region
#End Region

#Region "Initialization Code"

    ''' <summary>
    ''' Sets the caption, splitter images, sample-browser texts from resources, and a 10-point
    ''' sans-serif font for the owner group box and option set.
    ''' </summary>
    Public Sub InitializeForm()
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle

        Me.gbxOwners.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.optOwners.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
    End Sub

    ''' <summary>
    ''' Separate style shows each owner's calendar in its own area, and owner headers are hidden
    ''' because the option set already names the owner.
    ''' </summary>
    Private Sub InitializeOwners()
        ' Set the OwnerDisplayStyle of the WeekView1's and MonthViewSingle1's components
        Me.WeekView1.OwnerDisplayStyle = OwnerDisplayStyle.Separate
        Me.MonthViewSingle1.OwnerDisplayStyle = OwnerDisplayStyle.Separate

        ' Hide Owner headers in both WeekView1 and MonthViewSingle1
        Me.WeekView1.ShowOwnerHeader = Infragistics.Win.DefaultableBoolean.False
        Me.MonthViewSingle1.ShowOwnerHeader = Infragistics.Win.DefaultableBoolean.False

        ' Owners are bound before notes so that each note's LastName owner key can find an
        ' existing owner.
        SetDataBindingsForOwners()
        SetDataBindingsForNotes()

        ' Hide the unassigned owner
        Me.ultraCalendarInfo1.Owners.UnassignedOwner.Visible = False

        ' Initialize the option set.
        Me.optOwners.Items.Clear()
        ' Only visible owners are listed, so the unassigned owner hidden just above is excluded.
        Dim owners As OwnersCollection.OwnerEnumerator = Me.ultraCalendarInfo1.VisibleOwners.GetEnumerator()

        While owners.MoveNext
            Dim visibleOwner As Owner = owners.Current
            Me.optOwners.Items.Add(visibleOwner, visibleOwner.Name)
        End While

        ' This guard keeps an empty owner list from indexing VisibleOwners(0).
        If Me.ultraCalendarInfo1.VisibleOwners.Count > 0 Then
            Me.optOwners.Value = Me.ultraCalendarInfo1.VisibleOwners(0)
        End If

        ' Initialize the UltraGrid with the Employees dataset.
        ultraGrid1.DataSource = EmployeesDataSet
    End Sub

    ''' <summary>
    ''' Maps each employee row to a note: its date from Date, its text from Notes, its data key from
    ''' EmployeeID and its owner from LastName, resolved in the form's binding context.
    ''' </summary>
    Private Sub SetDataBindingsForNotes()
        Me.ultraCalendarInfo1.DataBindingsForNotes.BindingContextControl = Me

        Me.ultraCalendarInfo1.DataBindingsForNotes.DataSource = EmployeesDataSet

        Me.ultraCalendarInfo1.DataBindingsForNotes.DateMember = "Date"
        Me.ultraCalendarInfo1.DataBindingsForNotes.DescriptionMember = "Notes"
        Me.ultraCalendarInfo1.DataBindingsForNotes.DataKeyMember = "EmployeeID"
        Me.ultraCalendarInfo1.DataBindingsForNotes.OwnerKeyMember = "LastName"
    End Sub

    ''' <summary>
    ''' Existing owners are cleared so that the collection holds only the owners bound from the
    ''' employee rows.
    ''' </summary>
    Private Sub SetDataBindingsForOwners()
        ' Set data bindings on the calendarInfo.Owners collection.
        Me.ultraCalendarInfo1.Owners.Clear()

        Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        Me.ultraCalendarInfo1.DataBindingsForOwners.KeyMember = "LastName"
        Me.ultraCalendarInfo1.DataBindingsForOwners.DataSource = EmployeesDataSet

        ' After binding, each owner's key is its last name; this loop sets a display name, so a
        ' row with FirstName "Jo" and LastName "Smith" gives owner "Smith" the name "Jo Smith".
        Dim employeesTable As DataTable = EmployeesDataSet.Tables(0)
        For i As Integer = 0 To employeesTable.Rows.Count - 1
            Dim row As DataRow = employeesTable.Rows(i)
            Dim lastName As String = TryCast(row("LastName"), String)
            Dim firstName As String = TryCast(row("FirstName"), String)

            Me.ultraCalendarInfo1.Owners(lastName).Name = firstName + " " + lastName
        Next
    End Sub

#End Region


End Class
