''' <summary>
''' Windows Forms window that binds an Infragistics UltraGrid to a hierarchical DataSet and moves
''' its active row with four buttons. Form1_Load applies the style library and copies the default
''' connection string into c_dataConnection, which RetrieveData_Click later hands to NWCustOrder.
''' The scroll handlers do nothing until data is bound, because each first checks DataSource,
''' Rows.Count or ActiveRow. Up and down treat all bands as one depth-first order, where a parent
''' comes before its children and a row's whole subtree comes before its next sibling. They move by
''' setting ActiveRow, which brings the row into view.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used only for its ConnectionString, which Form1_Load copies into c_dataConnection when a
    ''' connection exists.
    ''' </summary>
    Dim c_igDataConnection As New DatabaseConnection
    ''******************************************************************************
    ''Create our Data Connection
    ''******************************************************************************
    ''Mono has no OleDb: with DatabaseConnection.DataFile the data classes read the data file,
    ''and no connection is made.
    Dim c_dataConnection As System.Data.OleDb.OleDbConnection = If(String.IsNullOrEmpty(DatabaseConnection.DataFile), New System.Data.OleDb.OleDbConnection, Nothing)

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Windows Forms needs the single-threaded apartment on the UI thread for features such as the
    ''' clipboard and drag and drop.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the message loop on the default Form1 instance until that form closes, and then
        ' Main returns.
        Application.Run(My.Forms.Form1)
    End Sub 'Main()

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
#End Region

    ''' <summary>
    ''' Runs once, before the form is first shown, so the style and the connection string are ready
    ''' before any button can be clicked. When DatabaseConnection.DataFile is set, c_dataConnection
    ''' is Nothing, and retrieveDataSet receives Nothing.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''******************************************************************************
        ''Get our StyleLibrary
        ''******************************************************************************
        Dim getThemes As New GetStyleLibrary
        ' StyleManager.Load applies the library application-wide, so every Infragistics control in
        ' the process takes the style, not just this grid.
        Infragistics.Win.AppStyling.StyleManager.Load(getThemes.GetIsl())

        ''******************************************************************************
        ''Set Connection String to Default Value in Control
        ''******************************************************************************
        If c_dataConnection IsNot Nothing Then c_dataConnection.ConnectionString = c_igDataConnection.ConnectionString

    End Sub

    ''******************************************************************************
    ''InitializeLayout Event is fired as soon as the grid assigns our layout. At this
    ''time, we can format our grid, which will persist.
    ''******************************************************************************
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' Turn off theme support
        UltraGrid1.SupportThemes = False
        ' Band 0 of the bound DataSet must have a CompanyName column, or the Columns lookup
        ' throws. Multi-line cells let long names wrap.
        e.Layout.Bands(0).Columns("CompanyName").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        ' AutoFree sizes each row to its own content, and RowSizingAutoMaxLines caps that growth
        ' at three lines of text.
        e.Layout.Bands(0).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        e.Layout.Bands(0).Override.RowSizingAutoMaxLines = 3

        ' Set on the layout-wide Override, so it covers every band. Rows cannot be selected, and
        ' the buttons below work only through ActiveRow.
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
    End Sub


    ''******************************************************************************
    ''Retrieve Data Button to Populate our UltraGrid
    ''******************************************************************************
    Private Sub RetrieveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetrieveData.Click
        ' A new NWCustOrder and DataSet are made on every click. Rebinding replaces the previous
        ' source, and the grid lays itself out again for it.
        Dim y_cNWCustOrder As New NWCustOrder

        ''******************************************************************************
        ''Bind Grid to DataSet Instead of a Recordset
        ''******************************************************************************
        Me.UltraGrid1.DataSource = y_cNWCustOrder.retrieveDataSet(c_dataConnection)
    End Sub

    ''' <summary>
    ''' Finds the last row in display order, then scrolls to it in two steps. If the last row is the
    ''' 10th of its siblings, the 7th is activated first and then the 10th.
    ''' </summary>
    Private Sub ScrollToLastRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollToLastRow.Click

        Dim y_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim x_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim int_I As Integer

        If Not Me.UltraGrid1.DataSource Is Nothing Then

            '***************************************************************************
            'Get Last Row of Multi-Tiered Grid
            '***************************************************************************
            x_Row = Me.UltraGrid1.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.Last)
            ' GetRow gives Nothing when the bound source has no top-level rows, so there is
            ' nothing to descend into.
            If x_Row Is Nothing Then Exit Sub
            ' Each pass goes one band deeper, for example from the last customer to its last order
            ' and then to that order's last child, until a row has no children.
            Do While x_Row.HasChild

                x_Row = x_Row.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.Last)

            Loop
            '***************************************************************************
            'Set ActiveRow to Number Higher Than Last (Last -3), Then Last Row
            'More of a cautionary practice to force a scroll.
            '***************************************************************************
            y_Row = x_Row
            ' Steps back over at most three siblings and stops early at the first one. With only
            ' two siblings, y_Row becomes the first. With one sibling, y_Row stays equal to x_Row.
            For int_I = 3 To 1 Step -1
                If y_Row.HasPrevSibling Then
                    y_Row = y_Row.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Previous)
                Else
                    Exit For
                End If

            Next
            ''****************************************************************************
            'Set ActiveRow
            '****************************************************************************
            Me.UltraGrid1.ActiveRow = y_Row
            ' Activating the earlier row first makes the grid scroll before the final move to the
            ' true last row.
            Me.UltraGrid1.ActiveRow = x_Row
        End If
    End Sub

    Private Sub ScrollToFirstRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollToFirstRow.Click

        ' Rows holds only the top band, so Rows(0) is the first row overall. The count check keeps
        ' an empty or unbound grid from throwing on the index.
        If Me.UltraGrid1.Rows.Count > 0 Then

            '****************************************************************************
            'Set ActiveRow
            '****************************************************************************
            Me.UltraGrid1.ActiveRow = Me.UltraGrid1.Rows(0)


        End If
    End Sub

    ''' <summary>
    ''' Moves to the row just before the active one in depth-first order. From Customer B, whose
    ''' previous sibling Customer A has orders, it goes to A's last order, or to that order's
    ''' deepest last child. From the first order of Customer B it goes to Customer B.
    ''' </summary>
    Private Sub ScrollUpOneRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollUpOneRow.Click

        Dim x_Row As Infragistics.Win.UltraWinGrid.UltraGridRow

        If Not Me.UltraGrid1.ActiveRow Is Nothing Then

            x_Row = Me.UltraGrid1.ActiveRow
            ''****************************************************************************
            'Precedence has to go to previous sibings, then to parents
            '****************************************************************************
            If x_Row.HasPrevSibling Then
                ''****************************************************************************
                'Get Closest Sibling Above, then Closest Child of that Sibling, if any
                '****************************************************************************
                Me.UltraGrid1.ActiveRow = x_Row.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Previous)
                ' A previous sibling with children is not the row directly above. The deepest last
                ' descendant of that sibling comes right before the current row.
                If Me.UltraGrid1.ActiveRow.HasChild Then
                    x_Row = Me.UltraGrid1.ActiveRow
                    Do While x_Row.HasChild

                        x_Row = x_Row.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.Last)

                    Loop
                    ''****************************************************************************
                    'Set ActiveRow
                    '****************************************************************************
                    Me.UltraGrid1.ActiveRow = x_Row
                End If

            Else
                ''****************************************************************************
                'No Previous Sibling, so get our Parent
                '****************************************************************************
                If x_Row.HasParent(x_Row.Band.ParentBand) Then
                    ''****************************************************************************
                    'Set ActiveRow
                    '****************************************************************************
                    Me.UltraGrid1.ActiveRow = x_Row.ParentRow

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next row in depth-first order: the first child, else the next sibling, else the
    ''' next sibling of the nearest ancestor that has one. On the very last row nothing changes.
    ''' </summary>
    Private Sub ScrollDownOneRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollDownOneRow.Click

        Dim x_Row As Infragistics.Win.UltraWinGrid.UltraGridRow

        If Not Me.UltraGrid1.ActiveRow Is Nothing Then
            '****************************************************************************
            'Go by First Child, then Next Sibling, then Next Sibling down Tree
            '****************************************************************************
            x_Row = Me.UltraGrid1.ActiveRow
            ' Children come first, so a parent always steps into its own subtree before moving to
            ' any sibling.
            If x_Row.HasChild Then
                x_Row = x_Row.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.First)
                Me.UltraGrid1.ActiveRow = x_Row
                Exit Sub
            Else
                ''****************************************************************************
                'Check for Next Sibling
                '****************************************************************************
                If x_Row.HasNextSibling Then
                    x_Row = x_Row.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
                    Me.UltraGrid1.ActiveRow = x_Row
                    Exit Sub
                Else
                    ''****************************************************************************
                    'If no Next Sibling then move to Parent
                    '****************************************************************************
                    x_Row = x_Row.ParentRow
                    ' A top-level row has no parent, so a top-level row with no next sibling is
                    ' the last row.
                    If x_Row Is Nothing Then Exit Sub

                    ' Handles one level up. The loop below repeats the same test for grandparents
                    ' and higher.
                    If x_Row.HasNextSibling Then
                        x_Row = x_Row.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
                        Me.UltraGrid1.ActiveRow = x_Row
                        Exit Sub
                    Else
                        ' Example: from the last child of the last order of Customer A, the order
                        ' has no next sibling, so the climb reaches Customer A and activates
                        ' Customer B.
                        x_Row = x_Row.ParentRow
                        If x_Row Is Nothing Then Exit Sub
                        Do While Not x_Row Is Nothing
                            If x_Row.HasNextSibling Then
                                ''****************************************************************************
                                'Set ActiveRow
                                '****************************************************************************
                                Me.UltraGrid1.ActiveRow = x_Row.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
                                ' Stops at the first ancestor with a next sibling, so deeper
                                ' levels take precedence over higher ones.
                                Exit Do
                            Else
                                x_Row = x_Row.ParentRow
                                ' The climb ran past the top band without finding a next sibling,
                                ' so the active row is the last in the grid.
                                If x_Row Is Nothing Then Exit Sub
                            End If
                        Loop

                    End If
                End If
            End If
        End If
    End Sub
End Class
