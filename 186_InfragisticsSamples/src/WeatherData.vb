' Supplies a fixed two-week run of daily temperature records as an observable collection, filled
' entirely in the WeatherData constructor. Each DataItem is a plain property bag with no change
' notification. Adding or removing rows is announced to listeners, but editing an item's
' properties afterwards is not.
Imports System.Collections.ObjectModel

Public Class WeatherData
	Inherits ObservableCollection(Of DataItem)

       Public Sub New()
           MyBase.New()

           ' Dates starts at today's date when the collection is built and advances one day per
           ' row. Label and DayOfMonth are fixed literals, so the weekday names need not match the
           ' real weekday of Dates. Every row's Average equals (High + Low) / 2, for example (59 +
           ' 46) / 2 = 52.5.
           Add(New DataItem() With {.DayOfMonth = 1, .Label = "Thursday", .Dates = DateTime.Today, .High = 59, .Low = 46, .Average = 52.5})
           Add(New DataItem() With {.DayOfMonth = 2, .Label = "Friday", .Dates = DateTime.Today.AddDays(1), .High = 74, .Low = 43, .Average = 58.5})
           Add(New DataItem() With {.DayOfMonth = 3, .Label = "Saturday", .Dates = DateTime.Today.AddDays(2), .High = 68, .Low = 46, .Average = 57})
           Add(New DataItem() With {.DayOfMonth = 4, .Label = "Sunday", .Dates = DateTime.Today.AddDays(3), .High = 78, .Low = 57, .Average = 67.5})
           Add(New DataItem() With {.DayOfMonth = 5, .Label = "Monday", .Dates = DateTime.Today.AddDays(4), .High = 83, .Low = 64, .Average = 73.5})
           Add(New DataItem() With {.DayOfMonth = 6, .Label = "Tuesday", .Dates = DateTime.Today.AddDays(5), .High = 87, .Low = 67, .Average = 77})
           Add(New DataItem() With {.DayOfMonth = 7, .Label = "Wednesday", .Dates = DateTime.Today.AddDays(6), .High = 86, .Low = 66, .Average = 76})
           Add(New DataItem() With {.DayOfMonth = 8, .Label = "Thursday", .Dates = DateTime.Today.AddDays(7), .High = 87, .Low = 65, .Average = 76})
           Add(New DataItem() With {.DayOfMonth = 9, .Label = "Friday", .Dates = DateTime.Today.AddDays(8), .High = 85, .Low = 59, .Average = 72})
           Add(New DataItem() With {.DayOfMonth = 10, .Label = "Saturday", .Dates = DateTime.Today.AddDays(9), .High = 76, .Low = 54, .Average = 65})
           Add(New DataItem() With {.DayOfMonth = 11, .Label = "Sunday", .Dates = DateTime.Today.AddDays(10), .High = 75, .Low = 63, .Average = 69})
           Add(New DataItem() With {.DayOfMonth = 12, .Label = "Monday", .Dates = DateTime.Today.AddDays(11), .High = 83, .Low = 63, .Average = 73})
           Add(New DataItem() With {.DayOfMonth = 13, .Label = "Tuesday", .Dates = DateTime.Today.AddDays(12), .High = 79, .Low = 54, .Average = 66.5})
           Add(New DataItem() With {.DayOfMonth = 14, .Label = "Wednesday", .Dates = DateTime.Today.AddDays(13), .High = 82, .Low = 66, .Average = 74})
       End Sub
End Class

''' <summary>
''' Holds one day's values; the parameterless constructor lets the object initializers in
''' WeatherData set each property after construction.
''' </summary>
Public Class DataItem
	Public Sub New()
		MyBase.New()
	End Sub

	Private _date As DateTime
	Public Property Dates() As DateTime
		Get
			Return _date
		End Get
		Set(value As DateTime)
			_date = value
		End Set
	End Property

	Private _temperatureHigh As Double
	Public Property High() As Double
		Get
			Return _temperatureHigh
		End Get
		Set(value As Double)
			_temperatureHigh = value
		End Set
	End Property

	Private _temperatureLow As Double
	Public Property Low() As Double
		Get
			Return _temperatureLow
		End Get
		Set(value As Double)
			_temperatureLow = value
		End Set
	End Property

	''' <summary>
	''' Average is stored rather than computed from High and Low, so changing either leaves it stale
	''' unless it is set as well.
	''' </summary>
	Private _averageTemperature As Double
	Public Property Average() As Double
		Get
			Return _averageTemperature
		End Get
		Set(value As Double)
			_averageTemperature = value
		End Set
	End Property

	Private _label As String
	Public Property Label() As String
		Get
			Return _label
		End Get
		Set(value As String)
			_label = value
		End Set
	End Property

	''' <summary>
	''' In the sample rows DayOfMonth runs from 1 to 14 as a row counter, independent of the day
	''' part of Dates.
	''' </summary>
	Private _dayOfMonth As Integer
	Public Property DayOfMonth() As Integer
		Get
			Return _dayOfMonth
		End Get
		Set(value As Integer)
			_dayOfMonth = value
		End Set
	End Property
End Class
