''' <summary>
''' The tables of the chart database the chart wizard reads, one for each kind of chart data.
''' The wizard's data adapters fill them by table name.
''' </summary>
Public Class DataSet1
    Inherits DataSet

    ''' <summary>
    ''' Creates twelve empty tables with their columns in the order given. No keys, constraints or
    ''' relations are set, so rows are not checked against each other.
    ''' </summary>
    Public Sub New()
        MyBase.New("DataSet1")
        ' BarColumnData has the same columns as the table of that name in ChartDataSet.
        ' BubbleScatterData, LineAreaData and RadarData also match their ChartDataSet
        ' counterparts.
        AddTable("BarColumnData", "Week#", GetType(String), "ActiveX", GetType(Integer), "Java", GetType(Integer), "NET", GetType(Integer))
        ' The first column is a Date, so the values loaded into it must convert to dates.
        AddTable("StepAreaData", "StockDate", GetType(Date), "StockOpen", GetType(Integer), "StockClose", GetType(Integer))
        AddTable("BoxData", "Column1", GetType(Integer), "Column2", GetType(Integer), "Column3", GetType(Integer), "Column4", GetType(Integer), "Column5", GetType(Integer))
        AddTable("BubbleScatterData", "Latitude", GetType(Single), "Longitude", GetType(Integer), "Crimerate", GetType(Double))
        ' The columns run date, open, high, low, close and then volume. All the price columns hold
        ' whole numbers.
        AddTable("CandleData", "StockDate", GetType(Date), "StockOpen", GetType(Integer), "StockHigh", GetType(Integer), "StockLow", GetType(Integer), "StockClose", GetType(Integer), "StockVolume", GetType(Integer))
        ' These column names contain spaces. That is fine for a DataTable, but a DataColumn
        ' expression or filter must write them in brackets.
        AddTable("ConcentricPieData", "Product", GetType(String), "Units Sold 2006", GetType(Integer), "Units Sold 2005", GetType(Integer), "Units Sold 2004", GetType(Integer))
        ' This is the widest table: sixteen arguments, so i runs 0 to 14 in steps of 2. GanttID
        ' and GanttLinkTo are Integer, while GanttPercentComplete is a Double.
        AddTable("GanttData", "GanttSeries", GetType(String), "GanttTask", GetType(String), "GanttStart", GetType(Date), "GanttEnd", GetType(Date), "GanttID", GetType(Integer), "GanttLinkTo", GetType(Integer), "GanttPercentComplete", GetType(Double), "GanttOwner", GetType(String))
        AddTable("HeatData", "Location", GetType(String), "MorningTemp", GetType(Integer), "AfternoonTemp", GetType(Integer), "EveningTemp", GetType(Integer), "NightTemp", GetType(Integer))
        AddTable("LineAreaData", "StockName", GetType(String), "Monday", GetType(Integer), "Tuesday", GetType(Integer), "Wednesday", GetType(Integer), "Thursday", GetType(Integer), "Friday", GetType(Integer))
        ' Each row pairs one label with one count.
        AddTable("PieData", "Product", GetType(String), "Units Sold", GetType(Integer))
        AddTable("RadarData", "Latitude", GetType(Single), "Longitude", GetType(Integer), "Crime Rate", GetType(Double), "Death Rate", GetType(Integer), "Education Rate", GetType(Integer))
        ' The first column is a timestamp, followed by two Integer series.
        AddTable("StepLineData", "DateTimeStamp", GetType(Date), "Column1", GetType(Integer), "Column2", GetType(Integer))
    End Sub

    ''' <summary>
    ''' Each of these properties returns whatever table Tables currently holds under that name.
    ''' </summary>
    Public ReadOnly Property BarColumnData() As DataTable
        Get
            Return Me.Tables("BarColumnData")
        End Get
    End Property

    Public ReadOnly Property StepAreaData() As DataTable
        Get
            Return Me.Tables("StepAreaData")
        End Get
    End Property

    Public ReadOnly Property BoxData() As DataTable
        Get
            Return Me.Tables("BoxData")
        End Get
    End Property

    Public ReadOnly Property BubbleScatterData() As DataTable
        Get
            Return Me.Tables("BubbleScatterData")
        End Get
    End Property

    Public ReadOnly Property CandleData() As DataTable
        Get
            Return Me.Tables("CandleData")
        End Get
    End Property

    Public ReadOnly Property ConcentricPieData() As DataTable
        Get
            Return Me.Tables("ConcentricPieData")
        End Get
    End Property

    Public ReadOnly Property GanttData() As DataTable
        Get
            Return Me.Tables("GanttData")
        End Get
    End Property

    Public ReadOnly Property HeatData() As DataTable
        Get
            Return Me.Tables("HeatData")
        End Get
    End Property

    Public ReadOnly Property LineAreaData() As DataTable
        Get
            Return Me.Tables("LineAreaData")
        End Get
    End Property

    Public ReadOnly Property PieData() As DataTable
        Get
            Return Me.Tables("PieData")
        End Get
    End Property

    Public ReadOnly Property RadarData() As DataTable
        Get
            Return Me.Tables("RadarData")
        End Get
    End Property

    Public ReadOnly Property StepLineData() As DataTable
        Get
            Return Me.Tables("StepLineData")
        End Get
    End Property

    ' Adds a table with the given columns: name and type, in pairs.
    Private Sub AddTable(ByVal name As String, ByVal ParamArray columns() As Object)
        Dim table As New DataTable(name)
        ' For PieData the four arguments give i = 0 and 2. That produces "Product" as String and
        ' "Units Sold" as Integer.
        For i As Integer = 0 To columns.Length - 1 Step 2
            table.Columns.Add(CStr(columns(i)), CType(columns(i + 1), Type))
        Next
        ' A table name already present in Tables would raise DuplicateNameException here.
        Me.Tables.Add(table)
    End Sub

End Class
