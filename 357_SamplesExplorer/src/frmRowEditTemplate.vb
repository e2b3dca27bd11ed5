' Demonstrates row edit templates on a grid that shows employees with their orders as a child
' band. The constructor builds the designer controls and then calls InitializeUI, which loads and
' binds the data. InitializeUI also fills the display-mode combo and the UI-type list view, then
' sets each list item's check box from the grid's current RowEditTemplateUIType flags. After that,
' checking list items writes the combined flags back to the grid, and the combo's value sets the
' display mode on both templates. Closing the form by the user only hides it, and hiding it closes
' any open template, so the same instance can be shown again through ShowMe.
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer.dsEmployeesTableAdapters

Namespace SamplesExplorer
Public Class frmRowEditTemplate
    Implements ISamplesBase

#Region "Data Initialization Code"
    ''' <summary>
    ''' The {0} placeholder is filled with clsSamplesPath.AccessDBPath in LoadEmployeeData, and
    ''' NWind.Mdb is appended directly, so that path must end with a directory separator.
    ''' </summary>
    Const ODC_CONNECTIONSTRING As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Password="""";User ID=Admin;Data Source={0}NWind.Mdb;" & _
        "Mode=Share Deny None;Extended Properties="""";" & _
        "Jet OLEDB:System database="""";Jet " & _
        "OLEDB:Registry Path="""";Jet OLEDB:Database Password=" & _
        """"";Jet OLEDB:Engine Type=5;" & _
        "Jet OLEDB:Database Locking Mode=1;Jet " & _
        "OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:" & _
        "Global Bulk Transactions=1;Jet OLEDB:" & _
        "New Database Password="""";Jet OLEDB:" & _
        "Create System Database=False;Jet OLEDB:" & _
        "Encrypt Database=False;Jet " & _
        "OLEDB:Don't Copy Locale on Compact=False;" & _
        "Jet OLEDB:Compact Without Replica Repair=False;Jet " & _
        "OLEDB:SFP=False"


    ''' <summary>
    ''' Both adapters are created here; LoadEmployeeData gives them an OleDb connection only when no
    ''' EmployeesDataFile setting exists.
    ''' </summary>
    Private taEmployees As New EmployeesTableAdapter
    Private taOrders As New OrdersTableAdapter

#End Region ' Data Initialization Code

#Region "Form Initialization Code"

    ''' <summary>
    ''' InitializeComponent must run first because InitializeUI uses the designer-created dataset,
    ''' grid, combo and list view.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        InitializeUI()
    End Sub

#End Region ' Form Initialization Code

#Region "ISampleBase Implementation"

    ReadOnly Property Description() As String
        Get
            Return lblDescription.Text
        End Get
    End Property

    Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    ReadOnly Property PreviewPicture() As Image
        Get
            ' Each read loads a new Image from disk, and Image.FromFile throws if the preview file
            ' is missing.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\RowEditTemplate.png")
        End Get
    End Property

    ReadOnly Property SampleName() As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        Me.Show(owner)
        ' Pressing Escape now clicks btnTitle.
        Me.CancelButton = btnTitle
        Me.MaximizeBox = True
    End Sub

#End Region

#Region "Form Event Handlers"

    ''' <summary>
    ''' Only a user close is cancelled and turned into a hide, which keeps the instance alive for
    ''' the next ShowMe; other close reasons such as application shutdown close the form normally.
    ''' </summary>
    Private Sub frmDocumentExport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

#End Region

#Region "UI Initialization"

    ''' <summary>
    ''' The data is bound before the list view is synced, so the grid's layout and Override settings
    ''' exist when UpdateRowEditTemplateUITypesListView reads them.
    ''' </summary>
    Private Sub InitializeUI()

        LoadEmployeeData()

        ' Populate the Display Mode combo editors with values from the UltraWinGrid.RowEditTemplateDisplayMode enumeration.
        Utilities.FillComboFromEnum(Me.cboDisplayMode, CType(0, Infragistics.Win.UltraWinGrid.RowEditTemplateDisplayMode))

        ' Populate the Row Edit Template UI types List View with the values from the UltraWinGrid.RowEditTemplateUITypes enumeration.
        For Each rowEditTemplateType As Infragistics.Win.UltraWinGrid.RowEditTemplateUIType In [Enum].GetValues(GetType(Infragistics.Win.UltraWinGrid.RowEditTemplateUIType))
            ' None is left out of the list, so checking boxes only ever adds real flags.
            If rowEditTemplateType <> Infragistics.Win.UltraWinGrid.RowEditTemplateUIType.None Then
                ' The item key and text are both the enum name, and Tag keeps the enum value that
                ' SetRowEditTemplateUIType and UpdateRowEditTemplateUITypesListView cast back.
                Dim item As Infragistics.Win.UltraWinListView.UltraListViewItem = Me.lvUITypes.Items.Add(rowEditTemplateType.ToString, rowEditTemplateType.ToString)
                item.Tag = rowEditTemplateType
            End If
        Next

        ' Shows the grid's starting UI-type flags as check marks without firing the check-state
        ' handler.
        Me.UpdateRowEditTemplateUITypesListView()
    End Sub

    Private Sub LoadEmployeeData()
        ' Mono has no OleDb: with the EmployeesDataFile setting the table adapters read that data file.
        If String.IsNullOrEmpty(System.Configuration.ConfigurationManager.AppSettings("EmployeesDataFile")) Then
        Dim Connection As New System.Data.OleDb.OleDbConnection()
        Connection.ConnectionString = String.Format(ODC_CONNECTIONSTRING, clsSamplesPath.AccessDBPath)

        taEmployees.Connection = Connection
        Me.taOrders.Connection = Connection
        End If

        ' Both tables are filled before binding, so the grid's InitializeLayout sees the Employees
        ' band and its Employees_Orders child band.
        taEmployees.Fill(Me.dsEmployees1.Employees)
        taOrders.Fill(Me.dsEmployees1.Orders)

        Me.ultraGrid1.SetDataBinding(Me.bsEmployees, "Employees")
    End Sub

    ''' <summary>
    ''' The flags are rebuilt from scratch on every call, starting at None and OR-ing each checked
    ''' item's Tag, so an unchecked item drops out. For example, if the checked items hold 1 and 4,
    ''' the grid receives 5.
    ''' </summary>
    Private Sub SetRowEditTemplateUIType()
        Dim uiTypes As Infragistics.Win.UltraWinGrid.RowEditTemplateUIType = RowEditTemplateUIType.None

        For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lvUITypes.Items
            If (item.CheckState = CheckState.Checked) Then
                Dim val As Infragistics.Win.UltraWinGrid.RowEditTemplateUIType = CType(item.Tag, Infragistics.Win.UltraWinGrid.RowEditTemplateUIType)
                uiTypes = uiTypes Or val
            End If
        Next

        Me.ultraGrid1.DisplayLayout.Override.RowEditTemplateUIType = uiTypes

    End Sub

    Private Sub UpdateRowEditTemplateUITypesListView()

        ' Without this, each CheckState assignment below would raise ItemCheckStateChanged and
        ' write a partial flag set back to the grid in the middle of the loop. The Finally block
        ' re-enables the event even if the loop throws.
        Me.lvUITypes.EventManager.Disable(Infragistics.Win.UltraWinListView.UltraListViewEventIds.ItemCheckStateChanged)

        Try

            Dim uiTypes As Infragistics.Win.UltraWinGrid.RowEditTemplateUIType = Me.ultraGrid1.DisplayLayout.Override.RowEditTemplateUIType
            For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lvUITypes.Items
                Dim val As Infragistics.Win.UltraWinGrid.RowEditTemplateUIType = CType(item.Tag, Infragistics.Win.UltraWinGrid.RowEditTemplateUIType)
                ' An item is checked only when all of its bits are present in the grid value. For
                ' example, with a grid value of 3, an item of 2 gives 3 And 2 = 2 and is checked,
                ' while an item of 4 gives 0 and is unchecked.
                If (uiTypes And val) = val Then
                    item.CheckState = CheckState.Checked
                Else
                    item.CheckState = CheckState.Unchecked
                End If
            Next

        Finally
            Me.lvUITypes.EventManager.Enable(Infragistics.Win.UltraWinListView.UltraListViewEventIds.ItemCheckStateChanged)
        End Try

    End Sub
#End Region ' UI Initialization

#Region "Infragistics Control Event Handlers"

    ''' <summary>
    ''' Makes EmployeeID read-only, draws Photo as an image and lets Notes wrap. ReportsTo uses
    ''' uddReportsTo as its value list, so the cell shows names from the dropdown.
    ''' </summary>
    Private Sub ultraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout
        Dim Layout As UltraGridLayout = e.Layout
        Dim bandEmployees As UltraGridBand = Layout.Bands("Employees")
        Dim bandOrders As UltraGridBand = Layout.Bands("Employees_Orders")

        bandEmployees.Columns("EmployeeID").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        bandEmployees.Columns("Photo").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Image
        bandEmployees.Columns("Notes").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        bandEmployees.Columns("ReportsTo").ValueList = Me.uddReportsTo

        Layout.Override.ActiveCellAppearance.BackColor = System.Drawing.Color.Yellow

    End Sub


    ''' <summary>
    ''' The Boolean passed to Close chooses between keeping the template's edits (True here) and
    ''' discarding them (False in the cancel handlers).
    ''' </summary>
    Private Sub btnOK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK1.Click
        Me.retEmployees.Close(True)
    End Sub

    Private Sub btnCancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel1.Click
        Me.retEmployees.Close(False)
    End Sub

    Private Sub btnOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK2.Click
        Me.retOrders.Close(True)
    End Sub

    Private Sub btnCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel2.Click
        Me.retOrders.Close(False)
    End Sub

    ''' <summary>
    ''' Hides every column except Full Name. If that column does not exist, it is added as an
    ''' unbound string column and made the display member; uddReportsTo_InitializeRow fills in its
    ''' values.
    ''' </summary>
    Private Sub uddReportsTo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles uddReportsTo.InitializeLayout
        Dim dropdown As UltraDropDown = CType(sender, UltraDropDown)
        Dim band As UltraGridBand = e.Layout.Bands("Employees")
        Dim Column As UltraGridColumn

        For Each Column In band.Columns
            If Column.Key <> "Full Name" Then
                Column.Hidden = True
            End If
        Next

        ' If 'Full Name' is not defined in a band, add it to the list of available columns
        If Not band.Columns.Exists("Full Name") Then
            Column = band.Columns.Add("Full Name")
            Column.DataType = GetType(String)
            Column.PerformAutoResize(PerformAutoSizeType.VisibleRows)
            dropdown.DisplayMember = "Full Name"
        End If
    End Sub

    Private Sub uddReportsTo_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles uddReportsTo.InitializeRow
        If e.Row.Cells.Exists("Full Name") Then
            ' Joins the three cell texts with single spaces; for example, "Mr.", "A" and "B" give
            ' "Mr. A B".
            e.Row.Cells("Full Name").Value = String.Format("{0} {1} {2}", e.Row.Cells("TitleOfCourtesy").Text, e.Row.Cells("FirstName").Text, e.Row.Cells("LastName").Text)
        End If
    End Sub

    Private Sub cboDisplayMode_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDisplayMode.ValueChanged
        Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' The combo holds values of the RowEditTemplateDisplayMode enumeration, which the combo
        ' was filled from in InitializeUI.
        Dim DisplayMode As RowEditTemplateDisplayMode = CType(combo.Value, RowEditTemplateDisplayMode)

        Me.retEmployees.DisplayMode = DisplayMode
        Me.retOrders.DisplayMode = DisplayMode

        ' Value 1 removes the template borders and 2 draws a single fixed border; 0 and any other
        ' value leave the current border style unchanged.
        Select Case DisplayMode

            Case CType(0, Infragistics.Win.UltraWinGrid.RowEditTemplateDisplayMode)


            Case CType(1, Infragistics.Win.UltraWinGrid.RowEditTemplateDisplayMode)


                Me.retEmployees.BorderStyle = BorderStyle.None
                Me.retOrders.BorderStyle = BorderStyle.None


            Case CType(2, Infragistics.Win.UltraWinGrid.RowEditTemplateDisplayMode)


                Me.retEmployees.BorderStyle = BorderStyle.FixedSingle
                Me.retOrders.BorderStyle = BorderStyle.FixedSingle

        End Select
    End Sub

    ''' <summary>
    ''' Any single check change rewrites the whole flag set from all items.
    ''' </summary>
    Private Sub lvUITypes_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lvUITypes.ItemCheckStateChanged
        Me.SetRowEditTemplateUIType()
    End Sub

    Private Sub ultraGrid1_BeforeRowEditTemplateDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowEditTemplateDisplayedEventArgs) Handles ultraGrid1.BeforeRowEditTemplateDisplayed
        Dim rEmployee As UltraGridRow
        Dim rOrder As UltraGridRow

        ' The templates are told apart by reference, and any other template keeps its caption.
        If e.Template Is Me.retEmployees Then

            rEmployee = e.Template.Row
            ' The resource string is used as the format string, so the employee id (argument 0)
            ' appears only if that resource contains {0}; the appended part uses title, first name
            ' and last name.
            e.Template.DialogSettings.Caption = String.Format(My.Resources.frmRowEditTemplate_EmployeeNumber & ": {1} {2} {3}", rEmployee.Cells("EmployeeId").Text, rEmployee.Cells("TitleOfCourtesy").Text, rEmployee.Cells("FirstName").Text, rEmployee.Cells("LastName").Text)
        ElseIf e.Template Is Me.retOrders Then
            rOrder = e.Template.Row
            ' An order row's ParentRow is its employee row in the parent band.
            rEmployee = rOrder.ParentRow
            ' The appended part uses the employee's title and names ({2} to {4}); the order id and
            ' employee id appear only if the resource text contains {0} or {1}.
            e.Template.DialogSettings.Caption = String.Format(My.Resources.frmRowEditTemplate_OrderNumber & " - {2} {3} {4}", rOrder.Cells("OrderId").Text, rEmployee.Cells("EmployeeId").Text, rEmployee.Cells("TitleOfCourtesy").Text, rEmployee.Cells("FirstName").Text, rEmployee.Cells("LastName").Text)
        End If
    End Sub

    Private Sub frmRowEditTemplate_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' This also runs when FormClosing hides the form, so no template stays open over a hidden
        ' sample.
        If Not Me.Visible Then
            ' Close any open row edit templates when the sample form is made invisible.
            Me.retEmployees.Close()
            Me.retOrders.Close()
        End If
    End Sub

#End Region

End Class
End Namespace
