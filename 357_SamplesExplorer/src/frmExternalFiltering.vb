' Builds an in-memory table of 50,001 random ten-letter rows and shows it in a grid that loads on
' demand from an UltraDataSource, with filtering done outside the grid. The constructor fills the
' DataTable and the rows array, and the load handler sets the data source columns and row count.
' CellDataRequested then serves each cell from rows by grid row index. When a filter changes,
' AfterRowFilterChanged rebuilds a DataTable filter expression, reselects rows, clears cached
' values and resets the count, so the grid asks for cells again.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports System.Text
Imports System.Text.RegularExpressions

Namespace SamplesExplorer
Public Class frmExternalFiltering
	Implements ISamplesBase

    Private ds As DataSet
    ''' <summary>
    ''' The current result of the last Select. The grid row index maps straight into it, and its
    ''' length is the data source row count.
    ''' </summary>
    Private rows() As DataRow
    ''' <summary>
    ''' Holds Text and ID conditions joined by " AND ". An empty string means no filter.
    ''' </summary>
    Private filterExpression As String = ""
    Private randomizer As New Random()

    Public Sub New()
        InitializeComponent()
        Dim dt As New DataTable()
        Dim dc As DataColumn = New DataColumn("ID")
        dc.DataType = Type.GetType("System.Int32")
        dt.Columns.Add(dc)
		dc = New DataColumn("Text")
		dc.DataType = Type.GetType("System.String")
		dt.Columns.Add(dc)
        Dim dr As DataRow
		Dim r As Record
		Dim i As Integer
        ' Create 50,001 records 
		For i = 0 To 50000 Step 1
            ' IDs come from Record's shared counter, so they run 0 to 50000 for the first instance
            ' of this form and keep counting for any later one.
            r = New Record(GetRandomString(10))
            dr = dt.NewRow()
            dr(0) = r.id
            dr(1) = r.textField
            dt.Rows.Add(dr)
		Next
        ds = New DataSet()
        ds.Tables.Add(dt)
        ' Select with no argument returns every row, so the grid starts unfiltered.
        rows = dt.Select()
	End Sub

    Private Function GetRandomString(ByVal len As Integer) As String
		Dim builder As StringBuilder = New StringBuilder(len)

        Dim i As Integer
        For i = 0 To len - 1 Step 1
            Dim minChar As Char = "A"c
            Dim maxChar As Char = "Z"c
            ' Random.Next(25) gives 0 to 24, which added to Asc("A") = 65 yields letters A through
            ' Y.
            builder.Append(Chr(Asc(minChar) + CInt(randomizer.Next(Asc(maxChar) - Asc(minChar)))))
        Next i

        Return builder.ToString()
    End Function

    Private Sub frmExternalFiltering_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Add columns 
        UltraDataSource1.Band.Columns.Add("ID", GetType(Integer))
        UltraDataSource1.Band.Columns("ID").ReadOnly = Infragistics.Win.DefaultableBoolean.True
        UltraDataSource1.Band.Columns.Add("Text", GetType(String))

        ' We know how many rows there are 
        UltraDataSource1.Rows.SetCount(ds.Tables(0).Rows.Count)

        ' Bind the Grid to the UltraDataSource
        UltraGrid1.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        UltraGrid1.DataSource = UltraDataSource1

        ' Enable row filtering and row filter action
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        ' AppearancesOnly keeps the grid from hiding rows itself; the visible set is changed by
        ' swapping rows and the count.
        UltraGrid1.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.AppearancesOnly
    End Sub

    Private Sub UltraDataSource1_CellDataRequested(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDataSource.CellDataRequestedEventArgs) Handles UltraDataSource1.CellDataRequested
        Dim colKey As String = e.Column.Key

        ' Grab next record
        If rows.Length > e.Row.Index Then
            If "ID" = colKey Then
                e.Data = CType(rows(e.Row.Index)(0), Integer)
            ElseIf "Text" = colKey Then
                e.Data = DirectCast(rows(e.Row.Index)(1), String)
            End If
        End If

        ' The same index points to a different record after each reselect, so values must not be
        ' cached.
        e.CacheData = False
    End Sub

    Private Sub UltraGrid1_BeforeRowFilterDropDownPopulate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowFilterDropDownPopulateEventArgs) Handles UltraGrid1.BeforeRowFilterDropDownPopulate
        Dim count As Integer = e.ValueList.ValueListItems.Count - 1
        ' Walking backwards keeps RemoveAt from shifting items that have not been checked yet.
        Dim i As Integer = count

        ' Remove the (Custom),(Blanks) and (NonBlanks) items from ValueList
        While i >= 0
            If e.ValueList.ValueListItems(i).DisplayText.Equals("(Custom)") Then
                e.ValueList.ValueListItems.RemoveAt(i)
            ElseIf e.ValueList.ValueListItems(i).DisplayText.Equals("(Blanks)") Then
                e.ValueList.ValueListItems.RemoveAt(i)
            ElseIf e.ValueList.ValueListItems(i).DisplayText.Equals("(NonBlanks)") Then
                e.ValueList.ValueListItems.RemoveAt(i)
            End If

            i = i - 1
        End While

        ' Add custom items to the dropdown for the Text column
        If "Text" = e.Column.Key Then
            ' Each letter becomes a CompareValue used as a prefix in a LIKE 'X%' clause.
            e.ValueList.ValueListItems.Add("B")
            e.ValueList.ValueListItems.Add("G")
            e.ValueList.ValueListItems.Add("M")
            e.ValueList.ValueListItems.Add("Q")
        ElseIf "ID" = e.Column.Key Then
            ' The data value "105" is the CompareValue that becomes "ID > 105".
            e.ValueList.ValueListItems.Add("105", My.Resources.frmExternalFiltering_GreaterThan105)
        End If
    End Sub

    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        If e.NewColumnFilter.FilterConditions.Count > 0 Then
            ' Add the compare value in filterCondition to the underlying query   
            If "Text" = e.Column.Header.Caption Then
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                ' A new Text condition replaces the previous Text condition.
                filterExpression = Regex.Replace(filterExpression, "^Text LIKE '(?:[^']|'')*%'( AND )?| AND Text LIKE '(?:[^']|'')*%'", "")
                If filterExpression = "" Then
                    ' Doubling single quotes keeps the value a valid quoted literal in the filter
                    ' expression.
                    filterExpression = "Text LIKE '" + e.NewColumnFilter.FilterConditions(0).CompareValue.ToString().Replace("'", "''") + "%'"
                Else
                    filterExpression += " AND Text LIKE '" + e.NewColumnFilter.FilterConditions(0).CompareValue.ToString().Replace("'", "''") + "%'"
                End If

                rows = ds.Tables(0).Select(filterExpression)
            ElseIf "ID" = e.Column.Header.Caption Then
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                If filterExpression = "" Then
                    ' An earlier ID clause is kept, so each ID selection appends another unquoted
                    ' "ID >" comparison.
                    filterExpression = "ID > " + e.NewColumnFilter.FilterConditions(0).CompareValue.ToString()
                Else
                    filterExpression += " AND ID > " + e.NewColumnFilter.FilterConditions(0).CompareValue.ToString()
                End If

                rows = ds.Tables(0).Select(filterExpression)
            End If
        Else
            ' Show all data
            filterExpression = ""
            rows = ds.Tables(0).Select()
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' Reset the data cache to ensure we display the new filtered data.
        UltraDataSource1.Rows.ResetCachedValues()
        UltraDataSource1.Rows.SetCount(rows.Length)
    End Sub

#Region "ISampleBase implementation"
    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub
    ''' <summary>
    ''' The owner is set only when one is given; otherwise the form keeps its current owner.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not (owner Is Nothing) Then
            Me.Owner = owner
        End If
        Me.Show()
    End Sub
    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmExternalFiltering_Description
        End Get
    End Property
    Public ReadOnly Property SampleName() As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property
    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property
    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Reads the image file from disk each time the property is read.
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath + "\Previews\ExternalFiltering.PNG")
        End Get
    End Property
#End Region
#Region "Private Members"
    Private Sub frmExternalFiltering_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A user close hides the form instead of disposing it, so ShowMe can show the same
        ' instance again. Other close reasons proceed normally.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub
#End Region

    Private Class Record
        ''' <summary>
        ''' Shared by all Record instances, so each new Record takes the next ID.
        ''' </summary>
        Friend Shared ID_COUNTER As Integer = 0
		Friend id As Integer
		Friend textField As String

		Friend Sub New(ByVal textField As String)
			Me.id = ID_COUNTER
			ID_COUNTER += 1
			Me.textField = textField
        End Sub
	End Class
End Class
End Namespace
