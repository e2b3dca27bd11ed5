Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Cell-specific editing and rendering example that uses an Excel-style worksheet-oriented UI
''' </summary>
Public Partial Class SameRenderAndEditForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub SameRenderAndEditForm_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
    ) Handles MyBase.Load
        'just create a table with three rows used as sample data
        Dim table As New DataTable()
        ' Add two columns. One will allow access to a control - the other for sanity
        table.Columns.Add("Name", GetType(String))
        table.Columns("Name").Caption = My.Resources.Name
        ' The column holds Address objects themselves; the container editor hands the cell value
        ' to the Address property of its editing and rendering controls.
        table.Columns.Add("Address", GetType(Address))
        table.Columns("Address").Caption = My.Resources.Address
        table.Rows.Add(New Object() {"The Addams Family", New Address("001 Cemetery Lane", "Greenbriar", "CA", "37073")})
        table.Rows.Add(New Object() {"The Munsters", New Address("1313 Mockingbird Lane", "Mockingbird Heights", "CA", "68127")})
        table.Rows.Add(New Object() {"The Honeymooners", New Address("358 Chauncey Street", "Brooklyn", "NY", "10036")})

        ' Binding raises InitializeLayout, which attaches the container editor to the Address
        ' column.
        ultraGrid1.DataSource = table
    End Sub


    ''' <summary>
    ''' The column key used here must match the column name added in the Load handler.
    ''' </summary>
    Private Sub ultraGrid1_InitializeLayout( _
        ByVal sender As Object, _
        ByVal e As InitializeLayoutEventArgs _
    ) Handles ultraGrid1.InitializeLayout
        ' set the caption so it doesn't actually show up - it's only used for accessibility
        e.Layout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False

        ' Set the editor component of the Address column to be the ultraControlContainerEditor1
        e.Layout.Bands(0).Columns("Address").EditorComponent = Me.ultraControlContainerEditor1

        ' size the columns to fit the visible rows
        e.Layout.Bands(0).PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)

        'Need a slightly taller text area when the cell is in edit mode. 
        e.Layout.Override.RowSizing = RowSizing.AutoFree

    End Sub

End Class
