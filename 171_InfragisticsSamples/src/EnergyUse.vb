' Supplies a fixed set of per-country energy figures as an observable collection that a view can
' bind to. The constructor adds six CountryUse records, each filled through an object initializer.
' CountryUse is a plain holder whose properties only read and write a backing field. The total and
' the renewable split are typed in as literals rather than computed, so every record must be kept
' consistent by hand.
Imports System.Collections.ObjectModel

Public Class EnergyUse
    Inherits ObservableCollection(Of CountryUse)
    ''' <summary>
    ''' Items are added in a fixed order, which is the order a bound view sees, and each Add raises
    ''' the collection's change notification.
    ''' </summary>
    Public Sub New()

        ' The total is the sum of the five sources: 225 + 400 + 100 + 175 + 350 = 1250. ReNewable
        ' equals Hydro at 350, and NonReNewable is 1250 − 350 = 900.
        Me.Add(New CountryUse() With _
                {
                    .Country = "Canada",
                    .Nuclear = 225.0,
                    .Coal = 400.0,
                    .Oil = 100.0,
                    .Gas = 175.0,
                    .Hydro = 350.0,
                    .Total = 1250.0,
                    .ReNewable = 350.0,
                    .NonReNewable = 900.0
                })
        Me.Add(New CountryUse() With _
                {
                    .Country = "China",
                    .Nuclear = 400.0,
                    .Coal = 925.0,
                    .Oil = 200.0,
                    .Gas = 350.0,
                    .Hydro = 625.0,
                    .Total = 2500.0,
                    .ReNewable = 625.0,
                    .NonReNewable = 1875.0
                })
        Me.Add(New CountryUse() With _
                {
                    .Country = "Russia",
                    .Nuclear = 475.0,
                    .Coal = 550.0,
                    .Oil = 200.0,
                    .Gas = 250.0,
                    .Hydro = 425.0,
                    .Total = 1900.0,
                    .ReNewable = 425.0,
                    .NonReNewable = 1475.0
                })
        Me.Add(New CountryUse() With _
                {
                    .Country = "Australia",
                    .Nuclear = 175.0,
                    .Coal = 450.0,
                    .Oil = 100.0,
                    .Gas = 150.0,
                    .Hydro = 350.0,
                    .Total = 1225.0,
                    .ReNewable = 350.0,
                    .NonReNewable = 875.0
                })
        Me.Add(New CountryUse() With _
                {
                    .Country = "USA",
                    .Nuclear = 575.0,
                    .Coal = 800.0,
                    .Oil = 250.0,
                    .Gas = 475.0,
                    .Hydro = 750.0,
                    .Total = 2850.0,
                    .ReNewable = 750.0,
                    .NonReNewable = 2100.0
                })
        ' The same rule holds for the last record: 275 + 375 + 150 + 350 + 325 = 1475, and 1475 −
        ' 325 = 1150.
        Me.Add(New CountryUse() With _
                {
                    .Country = "France",
                    .Nuclear = 275.0,
                    .Coal = 375.0,
                    .Oil = 150.0,
                    .Gas = 350.0,
                    .Hydro = 325.0,
                    .Total = 1475.0,
                    .ReNewable = 325.0,
                    .NonReNewable = 1150.0
                })
    End Sub
End Class

''' <summary>
''' Setters only store the value and raise no change notification. Editing a record after it is in
''' the collection therefore tells a bound view nothing; only adding or removing items notifies it.
''' </summary>
Public Class CountryUse
	Private _country As String
	Public Property Country() As String
		Get
			Return _country
		End Get
		Set(ByVal value As String)
			_country = value
		End Set
	End Property

	Private _nuclear As Double
	Public Property Nuclear() As Double
		Get
			Return _nuclear
		End Get
		Set(ByVal value As Double)
			_nuclear = value
		End Set
	End Property

	Private _coal As Double
	Public Property Coal() As Double
		Get
			Return _coal
		End Get
		Set(ByVal value As Double)
			_coal = value
		End Set
	End Property

	Private _oil As Double
	Public Property Oil() As Double
		Get
			Return _oil
		End Get
		Set(ByVal value As Double)
			_oil = value
		End Set
	End Property

	Private _gas As Double
	Public Property Gas() As Double
		Get
			Return _gas
		End Get
		Set(ByVal value As Double)
			_gas = value
		End Set
	End Property

	Private _hydro As Double
	Public Property Hydro() As Double
		Get
			Return _hydro
		End Get
		Set(ByVal value As Double)
			_hydro = value
		End Set
	End Property

	Private _total As Double
	''' <summary>
	''' This is not computed from the five sources, so changing a source leaves it stale until it is
	''' set to match.
	''' </summary>
	Public Property Total() As Double
		Get
			Return _total
		End Get
		Set(ByVal value As Double)
			_total = value
		End Set
	End Property

	Private _renewable As Double
	''' <summary>
	''' In every record here this equals Hydro, and NonReNewable holds Total minus that value.
	''' </summary>
	Public Property ReNewable() As Double
		Get
			Return _renewable
		End Get
		Set(ByVal value As Double)
			_renewable = value
		End Set
	End Property

	Private _nonrenewable As Double
	Public Property NonReNewable() As Double
		Get
			Return _nonrenewable
		End Get
		Set(ByVal value As Double)
			_nonrenewable = value
		End Set
	End Property
End Class
