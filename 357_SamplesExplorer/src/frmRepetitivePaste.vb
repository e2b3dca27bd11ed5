#Region "Imports"

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid.DocumentExport

Imports System.Drawing.Printing

#End Region

Namespace SamplesExplorer
Public Class frmRepetitivePaste
    Implements ISamplesBase

#Region "Create Data"

    Private Function CreateData() As DataTable

        ' Create a new table for use as the grid's data source.
        Dim data As New DataTable()
        ' The numeric suffix keeps column names distinct, since a DataTable rejects duplicate
        ' names.
        data.Columns.Add(My.Resources.frmRepetitivePaste_Column & " 1")
        data.Columns.Add(My.Resources.frmRepetitivePaste_Column & " 2")
        data.Columns.Add(My.Resources.frmRepetitivePaste_Column & " 3")
        data.Columns.Add(My.Resources.frmRepetitivePaste_Column & " 4")
        data.Columns.Add(My.Resources.frmRepetitivePaste_Column & " 5")
        data.Columns.Add(My.Resources.frmRepetitivePaste_Column & " 6")

        ' Columns default to String, so dates and amounts are stored as text and header sorting
        ' compares them as text.
        data.Rows.Add(New Object() {"1/1/2011", "MegaMart", "Ice", "302.00", "Warehouse 1", "Store 276"})
        data.Rows.Add(New Object() {"1/13/2011", "MiniMart", "Ice Milk", "293.00", "Warehouse 22", "Store 192"})
        data.Rows.Add(New Object() {"1/13/2011", "SuperMart", "Produce", "150.00", "Warehouse 9", "Store 108"})

        ' An empty value array leaves every column DBNull, so these nine rows are blank paste
        ' targets.
        data.Rows.Add(New Object() {})
        data.Rows.Add(New Object() {})
        data.Rows.Add(New Object() {})
        data.Rows.Add(New Object() {})
        data.Rows.Add(New Object() {})
        data.Rows.Add(New Object() {})
        data.Rows.Add(New Object() {})
        data.Rows.Add(New Object() {})
        data.Rows.Add(New Object() {})

        Return data
    End Function

#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub

#Region "Form Load/Closing Event Handlers"

    Private Sub frmRepetitivePaste_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Assign the data source to the grid
        '
        gridData.DataSource = CreateData()

    End Sub ' frmRepetitivePaste_Load

    ''' <summary>
    ''' This fires when the data source is set in Load, after InitializeComponent, so CellSelect
    ''' here replaces the designer's EditAndSelectText, and clicks select cells for multi-cell copy
    ''' and paste.
    ''' </summary>
    Private Sub gridData_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles gridData.InitializeLayout

        ' Set the AutoFitStyle to fill the entire width of the grid
        '
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' Initialize CellClickAction.
        e.Layout.Override.CellClickAction = CellClickAction.CellSelect

        ' Initialize AllowMultiCellOperations.
        e.Layout.Override.AllowMultiCellOperations = AllowMultiCellOperation.All

    End Sub ' gridData_InitializeLayout

    Private Sub frmRepetitivePaste_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' When a form is modeless and is closed using the form's close
        ' button, the form seems to be permanently closed. Cancel close
        ' action and just hide the form.
        If e.CloseReason = CloseReason.UserClosing Then
            ' Only a user close is turned into a hide, so the same instance and its grid edits
            ' survive for the next ShowMe; application exit, owner closing and shutdown still
            ' close the form.
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub ' frmRepetitivePaste_FormClosing

#End Region ' Form Load/Closing Event Handlers

#Region "ISamplesBase Implementation"

    Public Sub HideMe() Implements ISamplesBase.HideMe

        Me.Hide()
    End Sub ' HideMe

    Public Sub ShowMe(owner As Form) Implements ISamplesBase.ShowMe

        If owner IsNot Nothing Then
            ' A null owner keeps any earlier owner.
            Me.Owner = owner
        End If

        MyBase.Show()
    End Sub ' ShowMe

    Public ReadOnly Property Description As String
        Get
            Return My.Resources.frmRepetitivePaste_Description
        End Get
    End Property

    Public ReadOnly Property SampleName As String
        Get
            Return "V11.2 " & My.Resources.frmRepetitivePaste_formName
        End Get
    End Property

    Public ReadOnly Property SampleType As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As Image
        Get
            ' Each read loads a new Image from disk, which the caller must dispose; a missing file
            ' throws.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews" & "\RepetitivePaste.png")
        End Get
    End Property

#End Region ' ISamplesBase Implementation

End Class ' frmRepetitivePaste
End Namespace
