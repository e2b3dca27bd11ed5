''' <summary>
''' The tables the sample charts are bound to. Config.ChartDataSet fills them from the chart
''' data file; the first column of a table holds the row labels.
''' </summary>
Public Class ChartDataSet
    Inherits DataSet

    ''' <summary>
    ''' Builds the six tables empty, with fixed column names and types. Config.ChartDataSet then
    ''' reads the chart data file with XmlReadMode.IgnoreSchema, so the file's rows must fit these
    ''' names and types.
    ''' </summary>
    Public Sub New()
        MyBase.New("ChartDataSet")
        AddTable("BarColumnData", "Week#", GetType(String), "ActiveX", GetType(Integer), "Java", GetType(Integer), "NET", GetType(Integer))
        AddTable("BubbleScatterData", "Latitude", GetType(Single), "Longitude", GetType(Integer), "Crimerate", GetType(Double))
        AddTable("LineAreaData", "StockName", GetType(String), "Monday", GetType(Integer), "Tuesday", GetType(Integer), "Wednesday", GetType(Integer), "Thursday", GetType(Integer), "Friday", GetType(Integer))
        AddTable("RadarData", "Latitude", GetType(Single), "Longitude", GetType(Integer), "Crime Rate", GetType(Double), "Death Rate", GetType(Integer), "Education Rate", GetType(Integer))
        AddTable("3DLineAreaData", "StockName", GetType(String), "Monday", GetType(Integer), "Tuesday", GetType(Integer), "Wednesday", GetType(Integer), "Thursday", GetType(Integer), "Friday", GetType(Integer))
        ' The table name starts with a digit, which this table lookup allows. A VB identifier
        ' cannot start with one, so the matching properties below take a leading underscore.
        AddTable("3LinesDataAdapter", "StockName", GetType(String), "Monday", GetType(Integer), "Tuesday", GetType(Integer), "Wednesday", GetType(Integer))
    End Sub

    Public ReadOnly Property BarColumnData() As DataTable
        Get
            ' Each property looks its table up by name in Tables. A table removed and re-added
            ' under the same name is therefore the one returned.
            Return Me.Tables("BarColumnData")
        End Get
    End Property

    Public ReadOnly Property BubbleScatterData() As DataTable
        Get
            Return Me.Tables("BubbleScatterData")
        End Get
    End Property

    Public ReadOnly Property LineAreaData() As DataTable
        Get
            Return Me.Tables("LineAreaData")
        End Get
    End Property

    Public ReadOnly Property RadarData() As DataTable
        Get
            Return Me.Tables("RadarData")
        End Get
    End Property

    Public ReadOnly Property _3DLineAreaData() As DataTable
        Get
            Return Me.Tables("3DLineAreaData")
        End Get
    End Property

    Public ReadOnly Property _3LinesDataAdapter() As DataTable
        Get
            Return Me.Tables("3LinesDataAdapter")
        End Get
    End Property

    ' Adds a table with the given columns: name and type, in pairs.
    Private Sub AddTable(ByVal name As String, ByVal ParamArray columns() As Object)
        Dim table As New DataTable(name)
        ' For BarColumnData the eight arguments give i = 0, 2, 4, 6, which makes four columns:
        ' Week# as String, then ActiveX, Java and NET as Integer. The arguments must come in whole
        ' pairs, because columns(i + 1) is read for every i.
        For i As Integer = 0 To columns.Length - 1 Step 2
            table.Columns.Add(CStr(columns(i)), CType(columns(i + 1), Type))
        Next
        ' The table is added only once all its columns exist. Adding a second table with the same
        ' name raises DuplicateNameException.
        Me.Tables.Add(table)
    End Sub

End Class
