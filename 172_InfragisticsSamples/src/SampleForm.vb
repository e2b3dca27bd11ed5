Imports Infragistics.Olap
Imports Infragistics.Win.UltraWinPivotGrid
Imports Infragistics.Olap.FlatData
Imports Infragistics.Extension

''' <summary>
''' Demo form that binds generated sports budget records to a pivot grid and a field selector
''' sharing one data source.
''' </summary>
Public Class SampleForm

    ''' <summary>
    ''' This value sets the number of generated records, the divisor applied to each budget, and the
    ''' exclusive upper bound for Players.
    ''' </summary>
    Const DATA_COUNT As Integer = 100

#Region " Data member declarations "
	Private _cities As List(Of CityData)
	Private _sports As List(Of String)
	''' <summary>
	''' Millisecond is 0 to 999, so only 1000 distinct seeds exist. Forms created in the same
	''' millisecond produce identical data.
	''' </summary>
	Private ReadOnly _rand As New Random(DateTime.Now.Millisecond)

#End Region


    Public Sub New()
		MyBase.New()
		InitializeComponent()

		' The data source is built, and its asynchronous initialization started, before the
		' handlers below are attached and before Load runs.
		Dim dataSource As FlatDataSource = InitializePivotData()
		AddHandler Me.Load, AddressOf SampleForm_Load
		AddHandler dataSource.DataSourceError, AddressOf ds_DataSourceError
		AddHandler dataSource.InitializeAsyncCompleted, AddressOf ds_InitializeAsyncCompleted
		Me.ultraPivotGrid1.DataSource = dataSource
		' The grid and the selector are given the same data source instance.
		Me.OlapDataSelector1.DataSource = dataSource
		Me.ultraPivotGrid1.RowHeaderLayout = RowHeaderLayout.Compact
	End Sub 'New

	Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs)
		' When no theme stream is returned, the form keeps its default styling.
		Using stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If stream IsNot Nothing Then
				Win.AppStyling.StyleManager.Load(stream)
			End If
		End Using
		' This runs after the theme is loaded, so the caption and sample info are set on the
		' styled form.
		Me.InitializeForm()
	End Sub


	Private Sub ds_InitializeAsyncCompleted(sender As Object, e As InitializeAsyncCompletedEventArgs)
		' If the sender is not a FlatDataSource, nothing further happens.
		Dim ds = TryCast(sender, FlatDataSource)
		If ds IsNot Nothing Then
			AddHandler ds.GetHierarchiesAsyncCompleted, AddressOf ds_GetHierarchiesAsyncCompleted
			' Hierarchies are requested only after initialization has completed. The completion
			' handler is attached before the request is made.
			ds.GetHierarchiesAsync(Me.ultraPivotGrid1)
		End If
	End Sub

#Region " Pivot Grid Initialization "

	Private Sub ds_GetHierarchiesAsyncCompleted(sender As Object, e As GetHierarchiesAsyncCompletedEventArgs)
	End Sub

	Private Sub ds_DataSourceError(sender As Object, e As DataSourceErrorEventArgs)
		Dim reason As DataSourceErrorReason = e.Reason
		' The error reason becomes the caption and the exception message becomes the text.
		MessageBox.Show(e.Exception.Message, reason.ToString())
	End Sub

#End Region

#Region " Code View "

	Public Sub InitializeForm()
		Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
		FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)
		' Setup CodeViewer filepath and title

		Me.sampleInfo.SampleDescription = My.Resources.SampleDescription

		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

		Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle
	End Sub
#End Region

	''' <summary>
	''' Builds the FlatDataSource from generated records. The Rows, Columns and Measures strings
	''' refer to SportsData property names, so renaming a property breaks them.
	''' </summary>
	Private Function InitializePivotData() As FlatDataSource
		' get source data
		Dim sportsData As IEnumerable(Of SportsData) = InitSportsData()
		' define initial settings
		Dim initialSettings As New FlatData.FlatDataSourceInitialSettings With {.Rows = "[SportsData].[Nation], [SportsData].[Date]", .Columns = "[SportsData].[Sport]", .Measures = "[Measures].[Budget]"}
		' createa a datasource instance ...
		Dim dataSource As New FlatDataSource(sportsData, GetType(SportsData), initialSettings)
		' ... and perform necesary initializations ...
		AddHandler dataSource.InitializeMeasureDescriptor, AddressOf ds_InitializeMeasureDescriptor
		AddHandler dataSource.InitializeHierarchyDescriptor, AddressOf ds_InitializeHierarchyDescriptor
		AddHandler dataSource.AggregateMeasure, AddressOf ds_AggregateMeasure
		' ... and generate cube to define the final structure of the source data
        Dim genPars As New CubeGenerationParameters
		' The descriptor and aggregation handlers are attached before this call so they are in
		' place while the cube is generated.
		dataSource.GenerateCube(genPars)
		' now that the data source initialization is completed, we can asynchronously initialize an instance
		' of Infragistics.Win.UltraWinPivotGrid.UltraPivotGrid with the data source instance
		dataSource.InitializeAsync(Me.ultraPivotGrid1)
		Return dataSource
	End Function

	''' <summary>
	''' Occurs when Olap engine requests the descriptor for a hierarchy 
	''' Use this event to specify default custom member provider for the member "All" of the 
	''' provided hierarchy descriptor.
	''' </summary>
	Private Sub ds_InitializeHierarchyDescriptor(sender As Object, e As InitializeHierarchyDescriptorEventArgs)
		' first, check whether there is "All" member in the provided hierarchy descriptor
		Dim allLevemlDescriptor As LevelDescriptor = Nothing
		' Hierarchies without an "all" level are left unchanged. Any hierarchy not named in the
		' cases below, such as Date, keeps its default caption.
		If e.HierarchyDescriptor.LevelDescriptors.TryGetItem("all", allLevemlDescriptor) Then
			' now check the attribute name
			Select Case e.HierarchyDescriptor.PropertyDescriptor.Name
				' assign specific capntion for "All" member in the Nation hierarchy
				Case "Nation"
					' The provider ignores its item and always returns the same caption.
					allLevemlDescriptor.MemberProvider = Function(item As Object) "All Nations"
					Exit Select
				' assign specific capntion for "All" member in the City hierarchy
				Case "City"
					allLevemlDescriptor.MemberProvider = Function(item As Object) "All Cities"
					Exit Select
				' assign specific capntion for "All" member in the Sport hierarchy
				Case "Sport"
					allLevemlDescriptor.MemberProvider = Function(item As Object) "All Sports"
					Exit Select
			End Select
		End If
	End Sub


	''' <summary>
	''' Occurs when Olap engine requests to aggregate a measure value
	''' Use this event to specify custom aggregation code in case that 
	''' standard (Sum, Count, Min, Max, etc.) aggregation methods are not applicable
	''' </summary>
	Private Sub ds_AggregateMeasure(sender As Object, e As AggregateMeasureEventArgs)
		' we need to calculate average budet per player
		If e.MeasureDescriptor.Name = "Budget" Then
			' Example: two records with budgets 100 and 300 and 1 and 3 players give 400 / 4 = 100.
			' Both totals are Double, so an empty e.Items yields 0 / 0 = NaN rather than an exception.
			Dim totalBudget As Double = 0
			Dim totalOfQuantities As Double = 0
			For Each obj As Object In e.Items
				Dim item As SportsData = TryCast(obj, SportsData)
				If item IsNot Nothing Then
					totalBudget += item.Budget
					' The divisor is the number of players over all SportsData records; other
					' items add nothing to either total.
					totalOfQuantities += item.Players
				End If
			Next obj
			' calculate average unit price for the selected group
			e.Value = totalBudget / totalOfQuantities
			' notify the Olap Engine that aggregation is handled
			e.Handled = True
		End If
	End Sub


	''' <summary>
	''' Occurs when Olap engine requests the descriptor for a measure
	''' Use this event to specify custom aggregation code in case that 
	''' standard (Sum, Count, Min, Max, etc.) aggregation methods are not applicable
	''' </summary>
	Private Sub ds_InitializeMeasureDescriptor(sender As Object, e As InitializeMeasureDescriptorEventArgs)
		' This name must match both the SportsData property and the check in ds_AggregateMeasure.
		' "$#" shows whole numbers with no thousands separator, e.g. 4567.4 appears as "$4567".
		' Budget relies on the Custom aggregation set here together with ds_AggregateMeasure,
		' which marks the value as handled.
		If e.MeasureDescriptor.Name = "Budget" Then
			' set measure format style with currency symbol
			e.MeasureDescriptor.DisplayFormat = "$#"
			' specify custom aggregation code
			e.MeasureDescriptor.Aggregation = MeasureAggregation.Custom
		End If
	End Sub

#Region " Initialization and Generation of Sample Data "
	''' <summary>
	''' Builds exactly DATA_COUNT records. Each record draws its sport and city uniformly by list
	''' position, so duplicated entries are weighted: "Soccer" appears twice among 35 sports and is
	''' picked 2 times in 35.
	''' </summary>
	Private Function InitSportsData() As IEnumerable(Of SportsData)
		InitCities()
		InitSports()

		Dim result As New List(Of SportsData)()
		For i = 0 To DATA_COUNT - 1
			' This yields 1 to 9, so every generated date falls after today and never on today.
			Dim daysLater As Integer = _rand.Next(1, 10)
			' get a day in the future from today
			Dim newDate As DateTime = DateTime.Today.AddDays(daysLater)

			' get nation and city pairs randomly
			Dim cityData = _cities(_rand.[Next](_cities.Count))

			' compose the entity
			Dim entity As New SportsData()
			entity.Sport = _sports(_rand.[Next](_sports.Count))
			entity.Nation = cityData.Nation
			entity.City = cityData.City
			' Next's upper bound is exclusive, so the raw value is 1000 to 999999, and integer
			' division by DATA_COUNT leaves 10 to 9999. For example, 456789 \ 100 = 4567. Changing
			' DATA_COUNT also rescales every budget.
			entity.Budget = _rand.[Next](1000, 1000000) \ DATA_COUNT
			' This gives 1 to DATA_COUNT - 1 players per record, because the upper bound is
			' exclusive.
			entity.Players = _rand.[Next](1, DATA_COUNT)
			entity.[Date] = newDate
			' store it
			result.Add(entity)
		Next i
        Return result
    End Function

	Private Sub InitSports()
		' The list is built only once per form instance, and later calls reuse it.
		If _sports Is Nothing Then
			_sports = New List(Of String)() From {"Soccer", "Soccer", "Bandy", "Baseball", "Billiards", "Boules", "Bowling", "Bridge", "Chess", "Cricket", "Dance", "Floorball", "Golf", "Karate", "Korfball", "Lifesaving", "Motorcycle Racing", "Mountaineering and Climbing", "Netball", "Orienteering", "Pelota Vasca", "Polo", "Powerboating", "Racquetball", "Roller Sports", "Rugby", "Softball", "Sport climbing", "Squash", _
			 "Sumo", "Surfing", "Tug of War", "Underwater Sports", "Water Ski", "Wushu"}
		End If
	End Sub

	Private Sub InitCities()
		' The list is built only once per form instance. The nation always comes from the same
		' entry as the city, so every pair stays consistent.
		If _cities Is Nothing Then
			_cities = New List(Of CityData)() From {New CityData() With {.City = "Los Angeles", .Nation = "United States"}, New CityData() With {.City = "San Diego", .Nation = "United States"}, _
			 New CityData() With {.City = "San Francisco", .Nation = "United States"}, New CityData() With {.City = "Detroit", .Nation = "United States"}, New CityData() With {.City = "Miami", .Nation = "United States"}, New CityData() With {.City = "Fort Lauderdale", .Nation = "United States"}, _
			 New CityData() With {.City = "New York", .Nation = "United States"}, New CityData() With {.City = "Pittsburgh", .Nation = "United States"}, New CityData() With {.City = "Philadelphia", .Nation = "United States"}, New CityData() With {.City = "Chicago", .Nation = "United States"}, _
			 New CityData() With {.City = "Denver", .Nation = "United States"}, New CityData() With {.City = "Minneapolis", .Nation = "United States"}, New CityData() With {.City = "Kansas City", .Nation = "United States"}, New CityData() With {.City = "Memphis", .Nation = "United States"}, _
			 New CityData() With {.City = "New Orleans", .Nation = "United States"}, New CityData() With {.City = "Dallas", .Nation = "United States"}, New CityData() With {.City = "Houston", .Nation = "United States"}, New CityData() With {.City = "Washington D.C.", .Nation = "United States"}, _
			 New CityData() With {.City = "Seattle", .Nation = "United States"}, New CityData() With {.City = "Portland", .Nation = "United States"}, New CityData() With {.City = "Phoenix", .Nation = "United States"}, New CityData() With {.City = "Tuscon", .Nation = "United States"}, _
			 New CityData() With {.City = "Salt Lake City", .Nation = "United States"}, New CityData() With {.City = "Boston", .Nation = "United States"}, New CityData() With {.City = "Cheyenne", .Nation = "United States"}, New CityData() With {.City = "Santa Fe", .Nation = "United States"}, _
			 New CityData() With {.City = "Virginia Beach", .Nation = "United States"}, New CityData() With {.City = "London", .Nation = "United Kingdom"}, New CityData() With {.City = "Manchester", .Nation = "United Kingdom"}, New CityData() With {.City = "Newcastle", .Nation = "United Kingdom"}, _
			 New CityData() With {.City = "Belfast", .Nation = "United Kingdom"}, New CityData() With {.City = "Cardiff", .Nation = "United Kingdom"}, New CityData() With {.City = "Birmingham", .Nation = "United Kingdom"}, New CityData() With {.City = "Glasgow", .Nation = "United Kingdom"}, _
			 New CityData() With {.City = "Dublin", .Nation = "Ireland"}, New CityData() With {.City = "Cork", .Nation = "Ireland"}, New CityData() With {.City = "Galway", .Nation = "Ireland"}, New CityData() With {.City = "Paris", .Nation = "France"}, _
			 New CityData() With {.City = "Milan", .Nation = "Italy"}, New CityData() With {.City = "Venice", .Nation = "Italy"}, New CityData() With {.City = "Barcelona", .Nation = "Spain"}, New CityData() With {.City = "Seville", .Nation = "Spain"}, _
			 New CityData() With {.City = "Madrid", .Nation = "Spain"}, New CityData() With {.City = "Berlin", .Nation = "Germany"}, New CityData() With {.City = "Munich", .Nation = "Germany"}, New CityData() With {.City = "Dusseldorf", .Nation = "Germany"}, _
			 New CityData() With {.City = "Cologne", .Nation = "Germany"}, New CityData() With {.City = "Frankfurt", .Nation = "Germany"}, New CityData() With {.City = "Warsaw", .Nation = "Poland"}, New CityData() With {.City = "Athens", .Nation = "Greece"}, _
			 New CityData() With {.City = "Sophia", .Nation = "Bulgaria"}, New CityData() With {.City = "Amsterdam", .Nation = "Netherlands"}, New CityData() With {.City = "Bruges", .Nation = "Belgium"}, New CityData() With {.City = "Lisbon", .Nation = "Portugal"}, _
			 New CityData() With {.City = "Leningrad", .Nation = "Russia"}, New CityData() With {.City = "Moscow", .Nation = "Russia"}, New CityData() With {.City = "Tel Aviv", .Nation = "Israel"}, New CityData() With {.City = "Jerusalem", .Nation = "Israel"}, _
			 New CityData() With {.City = "Beijing", .Nation = "China"}, New CityData() With {.City = "Shanghai", .Nation = "China"}, New CityData() With {.City = "Hong Kong", .Nation = "China"}, New CityData() With {.City = "Zhengzhou", .Nation = "China"}, _
			 New CityData() With {.City = "Mumbai", .Nation = "India"}, New CityData() With {.City = "Hyderabad", .Nation = "India"}, New CityData() With {.City = "Ahmedabad", .Nation = "India"}, New CityData() With {.City = "Chennai", .Nation = "India"}, New CityData() With {.City = "Chennai", .Nation = "India"}, New CityData() With {.City = "Chennai", .Nation = "India"}, _
			 New CityData() With {.City = "Bangkok", .Nation = "Thailand"}, New CityData() With {.City = "Phnom Penh", .Nation = "Cambodia"}, New CityData() With {.City = "Ho Chi Minh City", .Nation = "Vietnam"}, New CityData() With {.City = "Seoul", .Nation = "South Korea"}, _
			 New CityData() With {.City = "Tokyo", .Nation = "Japan"}, New CityData() With {.City = "Nagano", .Nation = "Japan"}, New CityData() With {.City = "Osaka", .Nation = "Japan"}, New CityData() With {.City = "Vancouver", .Nation = "Canada"}, _
			 New CityData() With {.City = "Calgary", .Nation = "Canada"}, New CityData() With {.City = "Montreal", .Nation = "Canada"}, New CityData() With {.City = "Toronto", .Nation = "Canada"}, New CityData() With {.City = "Mexicy City", .Nation = "Mexico"}, _
			 New CityData() With {.City = "Rio de Janeiro", .Nation = "Brazil"}, New CityData() With {.City = "La Pz", .Nation = "Bolivia"}, New CityData() With {.City = "Lima", .Nation = "Peru"}, New CityData() With {.City = "Quito", .Nation = "Ecuador"}, _
			 New CityData() With {.City = "Bogota", .Nation = "Columbia"}, New CityData() With {.City = "Buenos Aires", .Nation = "Argentina"}, New CityData() With {.City = "Havana", .Nation = "Cuba"}, New CityData() With {.City = "Port au-Prince", .Nation = "Haiti"}, _
			 New CityData() With {.City = "Managua", .Nation = "Nicaragua"}, New CityData() With {.City = "Antigua", .Nation = "Guatemala"}, New CityData() With {.City = "San Jose", .Nation = "Costa Rica"}, New CityData() With {.City = "Reykjavik", .Nation = "Iceland"}, _
			 New CityData() With {.City = "Oslo", .Nation = "Norway"}, New CityData() With {.City = "Stockholm", .Nation = "Sweden"}, New CityData() With {.City = "Helsinki", .Nation = "Finland"}, New CityData() With {.City = "Tirana", .Nation = "Albania"}, _
			 New CityData() With {.City = "El-Biar", .Nation = "Algeria"}, New CityData() With {.City = "Budapest", .Nation = "Hungary"}, New CityData() With {.City = "Salzburg", .Nation = "Austria"}, New CityData() With {.City = "Sidney", .Nation = "Australia"}, _
			 New CityData() With {.City = "Perth", .Nation = "Australia"}, New CityData() With {.City = "Newcastle", .Nation = "Australia"}, New CityData() With {.City = "Timbu", .Nation = "Bhutan"}, New CityData() With {.City = "Fada", .Nation = "Chad"}, _
			 New CityData() With {.City = "Bangui", .Nation = "Central African Republic"}, New CityData() With {.City = "Ikelemba", .Nation = "Congo"}, New CityData() With {.City = "Auckland", .Nation = "New Zealand"}, New CityData() With {.City = "Christchurch", .Nation = "New Zealand"}, _
			 New CityData() With {.City = "Durban", .Nation = "South Africa"}, New CityData() With {.City = "Cape Town", .Nation = "South Africa"}, New CityData() With {.City = "Cairo", .Nation = "Egypt"}, New CityData() With {.City = "Amman", .Nation = "Jordan"}, _
			 New CityData() With {.City = "Kingston", .Nation = "Jamaica"}}
		End If
	End Sub
#End Region
End Class
